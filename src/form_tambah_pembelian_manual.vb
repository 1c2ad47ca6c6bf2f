' Builds a manual purchase entry. The user picks a supplier and adds product lines through a
' separate input dialog, then edits each line in a DevExpress grid: quantity, price, five
' cascading percentage discounts and two nominal deductions. The user also enters invoice-level
' deductions and payment. Each cell edit recomputes that line's subtotal in
' GridView1_CellValueChanged. Adding, deleting or validating a row then resums the subtotals into
' total_pembelian, pushes it through the shared deduction formula into tbtotalpenjualan, and
' derives tbsisa as deposit usage plus cash minus that total. Saving packs the header fields and
' the line list into one POST body and, when the server accepts it, ends the dialog with OK.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json, Newtonsoft.Json.Linq
''' <summary>
''' Form whose caller may set id_supplier before it loads to preselect a supplier. Setting
''' DialogResult to OK in Button2_Click is the only success signal it gives back.
''' </summary>
Public Class form_tambah_pembelian_manual
    ''' <summary>
    ''' Backing DataTable for GridView1. Its column names are the field names every handler reads
    ''' and writes by string, so renaming one here means renaming it in every lookup below.
    ''' </summary>
    Dim tablePembelian As New DataTable
    ''' <summary>
    ''' Holds the request body built by Button2_Click; it is rebuilt from scratch on each save
    ''' attempt.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Supplier id assigned from outside before Load runs; Load copies it into searchsupplier only
    ''' after the lookup has been filled.
    ''' </summary>
    Public id_supplier As String = ""
    ''' <summary>
    ''' Gross sum of every row's subtotal, before invoice deductions. The three deduction handlers
    ''' read this shared value, so it must be resummed before any of them runs, which the add,
    ''' delete and validate paths each do.
    ''' </summary>
    Public total_pembelian As Decimal = 0
    Private Sub form_tambah_pembelian_manual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both dates start at the current date and time, so the due-day difference sent on save is
        ' 0 until the due date is moved.
        dttgltransaksi.EditValue = Now
        dttgljatuhtempo.EditValue = Now
        ' The table needs its columns and grid binding before any row can be added, and
        ' createTablePembelian adds columns without checking, so it is called only here.
        createTablePembelian()
        ' The lookup is filled before its value is set on the next line; setting the value runs
        ' searchsupplier_EditValueChanged, which copies that supplier's deposit into tbdeposit.
        InitLookUpDataSupplier(searchsupplier, dataMaster("supplier/list"))
        searchsupplier.EditValue = id_supplier
        ' Falls back to 0 when the supplier row gave no deposit, because the deposit-usage check
        ' parses this box.
        If tbdeposit.Text = "" Then tbdeposit.Text = "0"
        ' The deduction and payment boxes start at 0 so the Decimal.Parse calls in the total,
        ' remainder and save code receive a number even if the user never touches them.
        tbpotongannominalawal.Text = "0"
        tbpotongannominalakhir.Text = "0"
        tbpotonganpersen.Text = "0"
        tbpenggunaandeposit.Text = "0"
        tbtunai.Text = "0"
    End Sub
    ''' <summary>
    ''' Defines the line-item schema and binds it to the grid. DataTable.Columns.Add throws on a
    ''' duplicate column name, so a second call on the same instance fails.
    ''' </summary>
    Public Sub createTablePembelian()
        tablePembelian.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("harga", GetType(Decimal)))
        ' Nominal amount taken off the whole line, not per unit: GridView1_CellValueChanged
        ' subtracts it once after multiplying quantity by the discounted price.
        tablePembelian.Columns.Add(New DataColumn("potongan_awal", GetType(Decimal)))
        ' Five percentages that hitungdiskonGridView applies one after another, each to the price
        ' left by the previous one.
        tablePembelian.Columns.Add(New DataColumn("potongan_persen_1", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("potongan_persen_2", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("potongan_persen_3", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("potongan_persen_4", GetType(Decimal)))
        tablePembelian.Columns.Add(New DataColumn("potongan_persen_5", GetType(Decimal)))
        ' Second nominal line deduction, subtracted right after potongan_awal in the same step.
        tablePembelian.Columns.Add(New DataColumn("potongan_akhir", GetType(Decimal)))
        ' The only Boolean column; on save it is sent as its string form, "True" or "False".
        tablePembelian.Columns.Add(New DataColumn("set_modal", GetType(Boolean)))
        ' Derived column, written by CellValueChanged and by the add handler, and summed into
        ' total_pembelian.
        tablePembelian.Columns.Add(New DataColumn("subtotal", GetType(Decimal)))
        GridControl1.DataSource = tablePembelian
    End Sub
    ''' <summary>
    ''' Adds a line from the form_in_produk dialog. The dialog's first lookup supplies the product,
    ''' its second lookup the unit, and its two text boxes the quantity and price. Nothing happens
    ''' unless the dialog returns OK.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim form As New form_in_produk
        If form.ShowDialog = DialogResult.OK Then
            ' A line counts as a duplicate only when both the product id and the unit id match an
            ' existing row, so the same product in a different unit becomes a separate line. On a
            ' match the user is told to edit the quantity instead, and no row is added.
            For i As Integer = 0 To GridView1.RowCount - 1
                If Convert.ToString(GridView1.GetRowCellValue(i, "id_produk")) = Convert.ToString(form.SearchLookUpEdit1.EditValue) And Convert.ToString(GridView1.GetRowCellValue(i, "id_satuan")) = Convert.ToString(form.SearchLookUpEdit2.EditValue) Then
                    MsgBox("Produk telah terinput, silahkan edit quantitynya", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                End If
            Next

            ' Each SetRowCellValue below on the new-item row also passes through
            ' GridView1_CellValueChanged, which recalculates subtotal from whatever cells are
            ' filled so far. The explicit subtotal assignment at the end therefore decides the
            ' stored value.
            GridView1.AddNewRow()
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_produk", Convert.ToString(form.SearchLookUpEdit1.EditValue))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "nama_produk", Convert.ToString(form.SearchLookUpEdit1.Properties.GetDisplayText(form.SearchLookUpEdit1.EditValue)))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "id_satuan", Convert.ToString(form.SearchLookUpEdit2.EditValue))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "nama_satuan", Convert.ToString(form.SearchLookUpEdit2.Properties.GetDisplayText(form.SearchLookUpEdit2.EditValue)))
            ' Convert.ToDecimal parses the dialog text in the current culture; text that is not a
            ' number raises FormatException here.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "qty", Convert.ToDecimal(form.TextEdit1.Text))
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "harga", Convert.ToDecimal(form.TextEdit2.Text))
            ' New lines start with no discounts or deductions, so the discounted unit price equals
            ' harga.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_awal", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_persen_1", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_persen_2", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_persen_3", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_persen_4", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_persen_5", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "potongan_akhir", 0)
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "set_modal", False)
            ' With every discount at zero the subtotal is simply qty times harga, e.g. 3 × 12,500
            ' = 37,500.
            GridView1.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, "subtotal", (Convert.ToDecimal(form.TextEdit1.Text) * Convert.ToDecimal(form.TextEdit2.Text)))
            ' Commits the new-item row into tablePembelian; committing is what runs
            ' GridView1_ValidateRow's quantity and price checks.
            GridView1.UpdateCurrentRow()

            ' Resums all subtotals after the commit so total_pembelian includes the new line
            ' before the deduction formula runs.
            total_pembelian = 0
            For j As Integer = 0 To GridView1.RowCount - 1
                total_pembelian += Convert.ToDecimal(GridView1.GetRowCellValue(j, "subtotal"))
            Next

            ' The total box receives the sum with the invoice deductions applied, through the
            ' same formula the three deduction handlers use.
            tbpotongannominalawal_EditValueChanged(Nothing, EventArgs.Empty)

            ' Blank boxes count as 0, and NumberStyles.Currency lets the parse accept currency
            ' symbols and group separators of the current culture. The remainder is deposit usage
            ' plus cash minus the net total, e.g. 100,000 + 400,000 − 475,000 = 25,000. A negative
            ' result means the payment falls short.
            Dim txtdeposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency)
            Dim txttunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), System.Globalization.NumberStyles.Currency)
            ' tbtotalpenjualan is parsed without a blank check; it was just written by the
            ' deduction formula above, which is why that call has to come first.
            tbsisa.Text = ((txtdeposit + txttunai) - Decimal.Parse(tbtotalpenjualan.Text, System.Globalization.NumberStyles.Currency)).ToString
        End If
    End Sub
    ''' <summary>
    ''' Delete removes the focused line after a Yes answer, then refreshes the totals the same way
    ''' the add path does.
    ''' </summary>
    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MessageBox.Show("Ingin hapus data?", "Konfirmasi", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Exit Sub
            End If
            Try
                ' The sender is the view that raised the event, which is GridView1 since this
                ' handler is bound only to it.
                Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                view.DeleteRow(view.FocusedRowHandle)
                ' With rows left, total_pembelian is resummed and pushed through the deduction
                ' formula before the remainder is computed from the new net total.
                If GridView1.RowCount > 0 Then
                    total_pembelian = 0
                    For j As Integer = 0 To GridView1.RowCount - 1
                        total_pembelian += Convert.ToDecimal(GridView1.GetRowCellValue(j, "subtotal"))
                    Next

                    tbpotongannominalawal_EditValueChanged(Nothing, EventArgs.Empty)

                    Dim txtdeposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency)
                    Dim txttunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), System.Globalization.NumberStyles.Currency)
                    tbsisa.Text = ((txtdeposit + txttunai) - Decimal.Parse(tbtotalpenjualan.Text, System.Globalization.NumberStyles.Currency)).ToString
                Else
                    ' With no rows left, the net total and remainder boxes are set to "0" directly
                    ' instead of running the formulas.
                    tbtotalpenjualan.Text = "0"
                    tbsisa.Text = "0"
                End If

            Catch ex As Exception
                ' Any failure during the delete or the recalculation goes to viewErrorCatch
                ' instead of escaping the key handler.
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves the purchase. Three guards run in order: a supplier must be chosen, at least one line
    ''' must exist, and the due date must not be earlier than one day before the transaction date.
    ''' Each failing guard returns before any request is built.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Convert.ToString(searchsupplier.EditValue) = "" Then
            ' Puts the error text on the lookup and moves focus there instead of showing a message
            ' box.
            searchsupplier.ErrorText = "Supplier belum dipilih"
            searchsupplier.Select()
            Exit Sub
        ElseIf GridView1.RowCount = 0 Then
            MsgBox("Data produk belum ada diinput", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        ' The comparison still allows a due date up to one day before the transaction date;
        ' anything earlier is rejected with a message.
        If Convert.ToDateTime(dttgljatuhtempo.EditValue) < Convert.ToDateTime(dttgltransaksi.EditValue).AddDays(-1) Then
            MsgBox("Tanggal Jatuh tempo harus lebih dari tanggal transaksi", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Try
            ' Every grid cell is sent as its string form; a DBNull cell becomes an empty string.
            Dim list As New List(Of Produk_Pembelian)
            For i As Integer = 0 To GridView1.RowCount - 1
                Dim obj As New Produk_Pembelian
                obj.id_produk = GridView1.GetRowCellValue(i, "id_produk").ToString
                obj.id_satuan = GridView1.GetRowCellValue(i, "id_satuan").ToString
                obj.qty = GridView1.GetRowCellValue(i, "qty").ToString
                obj.harga = GridView1.GetRowCellValue(i, "harga").ToString
                obj.potongan_nominal_awal = GridView1.GetRowCellValue(i, "potongan_awal").ToString
                obj.potongan_persen_1 = GridView1.GetRowCellValue(i, "potongan_persen_1").ToString
                obj.potongan_persen_2 = GridView1.GetRowCellValue(i, "potongan_persen_2").ToString
                obj.potongan_persen_3 = GridView1.GetRowCellValue(i, "potongan_persen_3").ToString
                obj.potongan_persen_4 = GridView1.GetRowCellValue(i, "potongan_persen_4").ToString
                obj.potongan_persen_5 = GridView1.GetRowCellValue(i, "potongan_persen_5").ToString
                obj.potongan_nominal_akhir = GridView1.GetRowCellValue(i, "potongan_akhir").ToString
                obj.set_modal = GridView1.GetRowCellValue(i, "set_modal").ToString
                list.Add(obj)
            Next
            ' The body is a key=value string joined by &. Only nomor_faktur and keterangan pass
            ' through Uri.EscapeDataString; the other values are ids, numbers or the JSON list,
            ' appended as they are.
            pdata = "id_supplier=" & Convert.ToString(searchsupplier.EditValue)
            ' The transaction date is sent without a time part, formatted year-month-day.
            pdata &= "&tanggal=" & Format(Convert.ToDateTime(dttgltransaksi.EditValue), "yyyy-MM-dd")
            pdata &= "&nomor_faktur=" & Uri.EscapeDataString(tbnomorfaktur.Text)
            ' id_preorder is always sent with an empty value from this form.
            pdata &= "&id_preorder="
            ' Due period in whole days: TimeSpan.Days drops any partial day, so a gap of 30 days
            ' and 5 hours is sent as 30.
            pdata &= "&limit_jatuh_tempo=" & (Convert.ToDateTime(dttgljatuhtempo.EditValue) - Convert.ToDateTime(dttgltransaksi.EditValue)).Days
            ' Convert.ToInt64 rounds the parsed Decimal to a whole number and sends a .5 fraction
            ' to the even neighbour, so 1,250.5 is sent as 1250.
            pdata &= "&potongan_nominal_nota_awal=" & Convert.ToInt64(Decimal.Parse(tbpotongannominalawal.Text, System.Globalization.NumberStyles.Currency))
            ' The percentage box is parsed with Convert.ToInt32, so it must hold a whole number;
            ' text such as 2.5 throws and ends in viewErrorCatch with nothing sent.
            pdata &= "&potongan_persen_nota=" & Convert.ToInt32(tbpotonganpersen.Text)
            pdata &= "&potongan_nominal_nota_akhir=" & Convert.ToInt64(Decimal.Parse(tbpotongannominalakhir.Text, System.Globalization.NumberStyles.Currency))
            ' These Decimal.Parse calls have no blank fallback, so an emptied box throws here and
            ' the save stops in viewErrorCatch.
            pdata &= "&penggunaan_deposit=" & Convert.ToInt64(Decimal.Parse(tbpenggunaandeposit.Text, System.Globalization.NumberStyles.Currency))
            pdata &= "&pembayaran_tunai=" & Convert.ToInt64(Decimal.Parse(tbtunai.Text, System.Globalization.NumberStyles.Currency))
            pdata &= "&keterangan=" & Uri.EscapeDataString(tbketerangan.Text)
            ' id_user and token come from outside this form; the token must be the latest one the
            ' server returned, which the update after the call keeps current.
            pdata &= "&id_pegawai=" & id_user
            ' JsonConvert.SerializeObject turns the line list into a JSON array of
            ' Produk_Pembelian objects.
            pdata &= "&list_produk=" & JsonConvert.SerializeObject(list)
            pdata &= "&token=" & token
            Console.WriteLine(pdata)
            ' baseUrlCRUD posts the body to pembelian/input. The sukses flag checked next decides
            ' between a server answer and the not-connected message, while the JSON field of the
            ' same name tells whether the input was accepted.
            Dim readdata As JObject = baseUrlCRUD("pembelian/input", pdata, "POST")
            If sukses Then
                ' The token from the response replaces the stored one before the result is
                ' checked, so the next request uses it whether or not this input was accepted.
                token = readdata.Item("token").ToString
                ' A JSON true value prints as "True" through ToString, which is what this string
                ' comparison relies on.
                If readdata.Item("sukses").ToString = "True" Then
                    createXMLLog(nama & "MELAKUKAN PENAMBAHAN Preorder", pdata)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes a form shown with ShowDialog and hands OK back
                    ' to the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    ' The server's gagal_detail text is shown as it comes when the input is
                    ' rejected.
                    MsgBox(readdata.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a row is committed, including the new row from the add button. A quantity of 0 or
    ''' less, or a negative price, sets e.Valid to False, which keeps the grid from committing the
    ''' row. Otherwise the handler resums total_pembelian and refreshes the net total and remainder.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As GridView = TryCast(sender, GridView)
        ' Values are read from the focused row, and an empty cell counts as 0, so a cleared
        ' quantity fails the check below.
        Dim jumlahqty As Decimal = Convert.ToDecimal(If(view.GetRowCellValue(view.FocusedRowHandle, qty).ToString = "", 0, view.GetRowCellValue(view.FocusedRowHandle, qty)))
        Dim hargabeli As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "harga")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "harga")))
        Dim potonganInitAwal As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_awal")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_awal")))
        Dim potonganInitAkhir As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_akhir")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_akhir")))
        Dim diskon_1 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_1")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_1")))
        Dim diskon_2 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_2")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_2")))
        Dim diskon_3 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_3")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_3")))
        Dim diskon_4 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_4")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_4")))
        Dim diskon_5 As Decimal = Convert.ToDecimal(If(Convert.ToString(view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_5")) = "", 0, view.GetRowCellValue(view.FocusedRowHandle, "potongan_persen_5")))
        ' Quantity must be above zero. A price of exactly zero passes; only negative prices are
        ' refused.
        If jumlahqty <= 0 Then
            e.Valid = False
            ' Marks the quantity column with the error text and also shows a message box.
            view.SetColumnError(qty, "Stok harus diisi diatas 0")
            MsgBox("Stok harus diisi atau minimal 1", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        ElseIf hargabeli < 0 Then
            e.Valid = False
            view.SetColumnError(harga, "Harga tidak boleh minus")
            MsgBox("Harga tidak boleh minus", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If

        ' Resums from the grid so the edited line's subtotal, already written by
        ' GridView1_CellValueChanged, reaches total_pembelian before the deduction formula and the
        ' remainder are recomputed.
        total_pembelian = 0
        For j As Integer = 0 To GridView1.RowCount - 1
            total_pembelian += Convert.ToDecimal(GridView1.GetRowCellValue(j, "subtotal"))
        Next

        tbpotongannominalawal_EditValueChanged(Nothing, EventArgs.Empty)

        Dim txtdeposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency)
        Dim txttunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), System.Globalization.NumberStyles.Currency)
        tbsisa.Text = ((txtdeposit + txttunai) - Decimal.Parse(tbtotalpenjualan.Text, System.Globalization.NumberStyles.Currency)).ToString
    End Sub

    ''' <summary>
    ''' Recomputes one line's subtotal whenever one of its input cells changes. Each branch takes
    ''' the changed value from e.Value and reads the other inputs back from the row, treating DBNull
    ''' as 0. The subtotal is qty × discounted unit price − potongan_awal − potongan_akhir. Writing
    ''' subtotal raises this event again, but no branch matches that field, so the recursion stops
    ''' there. total_pembelian is not touched here; row validation picks up the new subtotal.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' Example: harga 100,000 with diskon 10 and 5 gives 85,500 per unit. Qty 3 gives
            ' 256,500; subtracting potongan_awal 1,000 and potongan_akhir 500 leaves a subtotal of
            ' 255,000.
            If e.Column.FieldName = "qty" Then
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))

                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)

                ' If e.Value itself is DBNull, Convert.ToDecimal throws InvalidCastException,
                ' which the catch below reports through viewErrorCatch.
                Dim subtot As Decimal = ((Convert.ToDecimal(e.Value) * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
            ElseIf e.Column.FieldName = "harga" Then
                ' Same formula, with the new price taken from e.Value and the quantity read back
                ' from the row.
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = Convert.ToDecimal(e.Value)
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))

                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)

                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_persen_1" Then
                ' Each percentage branch puts e.Value in place of its own discount and reads the
                ' other four from the row, so the full cascade is always recomputed from all five
                ' values.
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = Convert.ToDecimal(e.Value)
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))

                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)

                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_persen_2" Then
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = Convert.ToDecimal(e.Value)
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))
                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_persen_3" Then
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = Convert.ToDecimal(e.Value)
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))
                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_persen_4" Then
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = Convert.ToDecimal(e.Value)
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))
                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_persen_5" Then
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = Convert.ToDecimal(e.Value)
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))
                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_awal" Then 'AKSI POTONGAN AWAL KENA FUNGSI HITUNG TOTAL BELANJA
                ' The line-level nominal deduction is subtracted once from the line total, so a
                ' 1,000 deduction on qty 3 removes 1,000, not 3,000.
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = Convert.ToDecimal(e.Value)
                Dim nominal_potongan_akhir As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_akhir)))

                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)

            ElseIf e.Column.FieldName = "potongan_akhir" Then  'AKSI POTONGAN AKHIR KENA FUNGSI HITUNG TOTAL BELANJA
                ' Same as the branch above, with potongan_akhir taken from e.Value; both nominal
                ' deductions come off after the percentage discounts.
                Dim qbeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, qty) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, qty)))
                Dim hargabeli As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, harga) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, harga)))
                Dim pgp1 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon1) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon1)))
                Dim pgp2 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon2) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon2)))
                Dim pgp3 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon3) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon3)))
                Dim pgp4 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon4) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon4)))
                Dim pgp5 As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, diskon5) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, diskon5)))
                Dim nominal_potongan_awal As Decimal = If(GridView1.GetRowCellValue(e.RowHandle, potongan_awal) Is DBNull.Value, 0, Convert.ToDecimal(GridView1.GetRowCellValue(e.RowHandle, potongan_awal)))
                Dim nominal_potongan_akhir As Decimal = Convert.ToDecimal(e.Value)

                Dim subdiskon As Decimal = hitungdiskonGridView(hargabeli, pgp1, pgp2, pgp3, pgp4, pgp5)
                Dim subtot As Decimal = ((qbeli * subdiskon) - nominal_potongan_awal - nominal_potongan_akhir)
                GridView1.SetRowCellValue(e.RowHandle, subtotal, subtot)
            End If
        Catch ex As Exception
            ' A conversion failure in any branch leaves subtotal unchanged and is reported through
            ' viewErrorCatch.
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies five percentage discounts in sequence, each to the price left by the previous one,
    ''' so 10% then 5% takes 14.5% off, not 15%. Example: 100,000 → 90,000 → 85,500, then unchanged
    ''' by three zero discounts. A 100% step makes the price 0 and later steps keep it there; a step
    ''' above 100 makes it negative. Dividing a Decimal by 100 stays in Decimal arithmetic.
    ''' </summary>
    Public Function hitungdiskonGridView(ByVal harga As Decimal, ByVal d1 As Decimal, ByVal d2 As Decimal, ByVal d3 As Decimal, ByVal d4 As Decimal, ByVal d5 As Decimal) As Decimal
        Dim priceafterdisc1 As Decimal = harga - (harga * (d1 / 100))
        Dim priceafterdisc2 As Decimal = priceafterdisc1 - (priceafterdisc1 * (d2 / 100))
        Dim priceafterdisc3 As Decimal = priceafterdisc2 - (priceafterdisc2 * (d3 / 100))
        Dim priceafterdisc4 As Decimal = priceafterdisc3 - (priceafterdisc3 * (d4 / 100))
        Dim priceafterdisc5 As Decimal = priceafterdisc4 - (priceafterdisc4 * (d5 / 100))  'harga diakhir diskon dan potongan di setiap barang
        Return priceafterdisc5
    End Function

    ''' <summary>
    ''' Net invoice total: gross total_pembelian minus the first nominal deduction, minus a
    ''' percentage of the gross total, minus the second nominal deduction. Example: 500,000 − 10,000
    ''' − 2% of 500,000 (10,000) − 5,000 = 475,000. The add, delete and validate paths call this
    ''' handler with Nothing to apply the same formula after resumming.
    ''' </summary>
    Private Sub tbpotongannominalawal_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotongannominalawal.EditValueChanged
        Dim tpotawal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), System.Globalization.NumberStyles.Currency)
        ' The percentage is taken of the gross total, not of what is left after the first
        ' deduction. It is parsed with Convert.ToDecimal in the current culture, without the
        ' currency style.
        Dim tpotpersen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim totpotnom As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), System.Globalization.NumberStyles.Currency)
        ' The result goes below zero when the deductions exceed the gross total; nothing clamps
        ' it.
        tbtotalpenjualan.Text = (total_pembelian - tpotawal - tpotpersen - totpotnom).ToString
    End Sub

    ''' <summary>
    ''' Same formula as tbpotongannominalawal_EditValueChanged, run when the percentage changes. The
    ''' three copies must stay identical for the net total to agree whichever box was edited.
    ''' </summary>
    Private Sub tbpotonganpersen_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotonganpersen.EditValueChanged
        Dim tpotawal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), System.Globalization.NumberStyles.Currency)
        Dim tpotpersen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim totpotnom As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), System.Globalization.NumberStyles.Currency)
        tbtotalpenjualan.Text = (total_pembelian - tpotawal - tpotpersen - totpotnom).ToString
    End Sub

    ''' <summary>
    ''' Third copy of the net-total formula, run when the second nominal deduction changes. Editing
    ''' a deduction box writes only tbtotalpenjualan; tbsisa follows on the next deposit, cash, add,
    ''' delete or row-validate step.
    ''' </summary>
    Private Sub tbpotongannominalakhir_EditValueChanged(sender As Object, e As EventArgs) Handles tbpotongannominalakhir.EditValueChanged
        Dim tpotawal As Decimal = Decimal.Parse(If(tbpotongannominalawal.Text = "", "0", tbpotongannominalawal.Text), System.Globalization.NumberStyles.Currency)
        Dim tpotpersen As Decimal = total_pembelian * (Convert.ToDecimal(If(tbpotonganpersen.Text = "", "0", tbpotonganpersen.Text)) / 100)
        Dim totpotnom As Decimal = Decimal.Parse(If(tbpotongannominalakhir.Text = "", "0", tbpotongannominalakhir.Text), System.Globalization.NumberStyles.Currency)
        tbtotalpenjualan.Text = (total_pembelian - tpotawal - tpotpersen - totpotnom).ToString
    End Sub

    ''' <summary>
    ''' Refuses deposit usage larger than the supplier deposit in tbdeposit. It shows a message and
    ''' returns without recomputing tbsisa, so the remainder keeps its previous value. Example: with
    ''' deposit 50,000, usage 60,000 stops here while usage 40,000 goes on.
    ''' </summary>
    Private Sub tbpenggunaandeposit_EditValueChanged(sender As Object, e As EventArgs) Handles tbpenggunaandeposit.EditValueChanged
        If Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency) > Decimal.Parse(If(tbdeposit.Text = "", "0", tbdeposit.Text), System.Globalization.NumberStyles.Currency) Then
            MsgBox("Maaf, deposit supplier kurang", MsgBoxStyle.Critical, "Informasi")
            Exit Sub
        End If

        ' Remainder = deposit usage + cash − net total, with all three boxes treating blank as 0.
        Dim txtdeposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency)
        Dim txtgrandtot As Decimal = Decimal.Parse(If(tbtotalpenjualan.Text = "", "0", tbtotalpenjualan.Text), System.Globalization.NumberStyles.Currency)
        Dim txttunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), System.Globalization.NumberStyles.Currency)
        tbsisa.Text = ((txtdeposit + txttunai) - txtgrandtot).ToString
    End Sub
    ''' <summary>
    ''' Recomputes the remainder when the cash amount changes, using the same formula and
    ''' blank-as-zero rule as the deposit handler but without the deposit limit check.
    ''' </summary>
    Private Sub tbtunai_EditValueChanged(sender As Object, e As EventArgs) Handles tbtunai.EditValueChanged
        Dim txtdeposit As Decimal = Decimal.Parse(If(tbpenggunaandeposit.Text = "", "0", tbpenggunaandeposit.Text), System.Globalization.NumberStyles.Currency)
        Dim txtgrandtot As Decimal = Decimal.Parse(If(tbtotalpenjualan.Text = "", "0", tbtotalpenjualan.Text), System.Globalization.NumberStyles.Currency)
        Dim txttunai As Decimal = Decimal.Parse(If(tbtunai.Text = "", "0", tbtunai.Text), System.Globalization.NumberStyles.Currency)
        tbsisa.Text = ((txtdeposit + txttunai) - txtgrandtot).ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes the form without saving anything.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the deposit cell from the focused row of the lookup's popup view into tbdeposit. A
    ''' missing or null cell gives an empty string.
    ''' </summary>
    Private Sub searchsupplier_EditValueChanged(sender As Object, e As EventArgs) Handles searchsupplier.EditValueChanged
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = searchsupplier.Properties.View
        Dim index As Integer = view.FocusedRowHandle
        Dim deposit_supplier As String = Convert.ToString(view.GetRowCellValue(index, "deposit"))
        tbdeposit.Text = deposit_supplier
    End Sub

    ''' <summary>
    ''' Shortcuts go through PerformClick, so they run exactly the button handlers: F1 adds a line,
    ''' F2 saves, F4 closes.
    ''' </summary>
    Private Sub form_tambah_pembelian_manual_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Button2.PerformClick()
        ElseIf e.KeyCode = Keys.F4 Then
            Button1.PerformClick()
        ElseIf e.KeyCode = Keys.F1 Then
            Button3.PerformClick()
        End If
    End Sub
End Class
