' Loads the line items of one purchase, chosen by id_pembelian, from the API into GridControl1.
' The user moves items into a return grid by double-clicking them and picking a source in
' form_pilih_produk_etalase_display. Return quantities are checked against the purchased quantity,
' and Button2 posts the return lines and deposit amounts to the API. Every successful response
' replaces the shared token, which the next request must send. pdata is reused as the form-encoded
' request body by both requests.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_retur

    ''' <summary>
    ''' Holds the purchase lines received from the server and is bound to GridControl1. A row is
    ''' deleted from the view once it has been moved into the return grid.
    ''' </summary>
    Dim tableDetailPembelian As New DataTable

    ''' <summary>
    ''' Return lines bound to GridControl2. The GridView4 handlers look up its cells by these field
    ''' names.
    ''' </summary>
    Dim tableRetur As New DataTable

    ''' <summary>
    ''' Must be set by the caller before the form loads, because Load sends it at once in the detail
    ''' request. Left empty, the request carries "id=" with no value.
    ''' </summary>
    Public id_pembelian As String = ""


    ''' <summary>
    ''' Rebuilt from scratch with "=" at the start of each request. Values are concatenated as they
    ''' are, without URL encoding.
    ''' </summary>
    Private pdata As String = ""

    ''' <summary>
    ''' Columns must exist before tampilDataDetailPembelian adds rows, so the two create calls come
    ''' first. The deposit boxes start at "0", so Button2 parses 0 unless the user types a value.
    ''' </summary>
    Private Sub form_retur_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call createTableRetur()
        Call createTableDetailPembelian()

        Call tampilDataDetailPembelian()

        Call Module_Function.InitLookUpBarangRepository(RepositoryItemSearchLookUpEdit2, base_api.dataMasterProduk)

        tbdepositpotongutang.Text = "0"
        tbterimadeposit.Text = "0"

    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)


        If e.Column.FieldName = "id_produk" Then

            Dim dataProduk As ProdukDetail = base_api.dataDetailProduk(e.Value.ToString)

        End If

    End Sub

    ''' <summary>
    ''' Rows.Add in tampilDataDetailPembelian passes its values by position, so this column order
    ''' must match that call. A second call would fail, because DataTable rejects duplicate column
    ''' names.
    ''' </summary>
    Public Sub createTableDetailPembelian()

        tableDetailPembelian.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableDetailPembelian.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableDetailPembelian.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableDetailPembelian.Columns.Add(New DataColumn("nama_satuan", GetType(String)))

        tableDetailPembelian.Columns.Add(New DataColumn("qty_pembelian", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("harga_beli", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("nominal_potongan_awal", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("persentase_potongan_1", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("persentase_potongan_2", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("persentase_potongan_3", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("persentase_potongan_4", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("persentase_potongan_5", GetType(Decimal)))
        tableDetailPembelian.Columns.Add(New DataColumn("nominal_potongan_akhir", GetType(Decimal)))

        GridControl1.DataSource = tableDetailPembelian

    End Sub

    ''' <summary>
    ''' qty_old holds the purchased quantity, which is the upper limit for qty. total_harga is kept
    ''' equal to harga times qty by GridView4_CellValueChanged.
    ''' </summary>
    Public Sub createTableRetur()

        tableRetur.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("nama_satuan", GetType(String)))

        tableRetur.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableRetur.Columns.Add(New DataColumn("harga", GetType(Decimal)))
        tableRetur.Columns.Add(New DataColumn("qty_old", GetType(Decimal)))
        tableRetur.Columns.Add(New DataColumn("expiry_date", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("jenis_sumber", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("id_etalase_display", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("nama_etalase_display", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("total_harga", GetType(Decimal)))

        GridControl2.DataSource = tableRetur

    End Sub

    ''' <summary>
    ''' Sends a GET to pembelian/detail with the purchase id and token. On success it fills
    ''' tableDetailPembelian from the "data" property of the response.
    ''' </summary>
    Private Sub tampilDataDetailPembelian()

        Try

            ' The grid stays unbound unless a "data" property is processed. A failed request or an
            ' error therefore leaves GridControl1 empty.
            GridControl1.DataSource = Nothing

            pdata = "id=" & id_pembelian
            pdata &= "&token=" & base_api.token

            Dim jsonDetail As JObject = base_api.baseUrlCRUD("pembelian/detail", pdata, "GET")

            ' base_api.sukses reports whether the call reached the server. The "sukses" item
            ' checked below is the server's own verdict.
            If base_api.sukses = True Then

                ' The token is rotated on every response and has to be stored before the next
                ' request.
                base_api.token = jsonDetail.Item("token").ToString

                ' Compared as a string because a JSON boolean true becomes "True" through
                ' ToString.
                If jsonDetail.Item("sukses").ToString = "True" Then

                    Dim masterJSONData As List(Of JToken) = jsonDetail.Children().ToList

                    ' Each child of a JObject is a JProperty. Only the one named "data" is used.
                    For Each itemJson As JProperty In masterJSONData

                        itemJson.CreateReader()

                        Select Case itemJson.Name

                            Case "data"

                                ' Clearing first keeps a reload from duplicating rows.
                                tableDetailPembelian.Clear()

                                Dim lstData As List(Of detail_pembelian) = JsonConvert.
                                        DeserializeObject(Of List(Of detail_pembelian))(itemJson.Value.ToString)

                                For Each itembrg As detail_pembelian In lstData

                                    ' Only qty_pembelian has "." replaced by ",", so that under a
                                    ' culture with a comma decimal separator "2.5" becomes "2,5",
                                    ' which is 2.5. The other fields are converted with the
                                    ' current culture as they arrive.
                                    tableDetailPembelian.Rows.Add(itembrg.id_produk, itembrg.nama_produk, itembrg.id_satuan, itembrg.nama_satuan, Convert.ToDecimal(itembrg.qty_pembelian.Replace(".", ",")), Convert.ToDecimal(itembrg.harga_beli), Convert.ToDecimal(itembrg.nominal_potongan_awal), Convert.ToDecimal(itembrg.persentase_potongan_1), Convert.ToDecimal(itembrg.persentase_potongan_2), Convert.ToDecimal(itembrg.persentase_potongan_3), Convert.ToDecimal(itembrg.persentase_potongan_4), Convert.ToDecimal(itembrg.persentase_potongan_5), Convert.ToDecimal(itembrg.nominal_potongan_akhir))

                                Next

                                GridControl1.DataSource = tableDetailPembelian
                        End Select

                    Next
                Else
                    MsgBox(jsonDetail.Item("gagal_detail"), vbInformation, "Pesan")
                End If

            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation, Nothing)
            End If

        Catch ex As Exception

            ' Network, JSON and conversion errors all end up here.
            Module_Function.viewErrorCatch(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Opens the picker for the focused purchase line. On OK it adds a new return row holding that
    ''' line's values and the chosen source, then deletes the line from GridView1, so each line can
    ''' be moved only once. If the picker is cancelled, both grids stay unchanged.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick

        Dim formPilihProduk As New form_pilih_produk_etalase_display
        Dim harga As Decimal

        Dim id_produk As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "id_produk"))
        Dim id_satuan As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "id_satuan"))
        Dim nama_produk As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "nama_produk"))
        Dim nama_satuan As String = Convert.ToString(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "nama_satuan"))
        ' Saved later as qty_old, which caps the quantity the user may return.
        Dim qty_pembelian As Decimal = Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "qty_pembelian"))
        harga = Convert.ToDecimal(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "harga_beli"))

        formPilihProduk.id_produk_pembelian = id_produk
        formPilihProduk.id_satuan_produk = id_satuan

        If formPilihProduk.ShowDialog = DialogResult.OK Then
            ' All cells are set on the new-item row first, and UpdateCurrentRow then commits them
            ' together.
            GridView4.AddNewRow()
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("id_produk"), id_produk)
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("nama_produk"), nama_produk)
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("id_satuan"), id_satuan)
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("nama_satuan"), nama_satuan)

            ' qty and total_harga start at 0. When the user enters a quantity,
            ' GridView4_CellValueChanged fills in the total.
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("qty"), 0)
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("harga"), harga)
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("total_harga"), 0)

            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("qty_old"), qty_pembelian)
            ' An expiry date is taken only for ETALASE sources, from the focused row of the
            ' picker's GridView31. Any other source gets an empty string.
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("expiry_date"), If(formPilihProduk.jenis_sumber = "ETALASE", Convert.ToString(formPilihProduk.GridView31.GetRowCellValue(formPilihProduk.GridView31.FocusedRowHandle, "expiry_date")), ""))
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("jenis_sumber"), formPilihProduk.jenis_sumber)
            ' For ETALASE the id comes from id_etalase in GridView33. Any other source reads
            ' id_display from GridView31. The name column below follows the same split.
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("id_etalase_display"), If(formPilihProduk.jenis_sumber = "ETALASE", Convert.ToString(formPilihProduk.GridView33.GetRowCellValue(formPilihProduk.GridView33.FocusedRowHandle, "id_etalase")), Convert.ToString(formPilihProduk.GridView31.GetRowCellValue(formPilihProduk.GridView31.FocusedRowHandle, "id_display"))))
            GridView4.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView4.Columns("nama_etalase_display"), If(formPilihProduk.jenis_sumber = "ETALASE", Convert.ToString(formPilihProduk.GridView33.GetRowCellValue(formPilihProduk.GridView33.FocusedRowHandle, "nama_etalase")), Convert.ToString(formPilihProduk.GridView31.GetRowCellValue(formPilihProduk.GridView31.FocusedRowHandle, "nama_display"))))

            GridView4.UpdateCurrentRow()

            Me.GridView1.DeleteRow(GridView1.FocusedRowHandle)

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        formPilihProduk.Dispose()

    End Sub

    Private Sub GridView4_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView4.ValidateRow
    End Sub

    ''' <summary>
    ''' Only edits to qty are handled. A blank qty_old or harga counts as 0. For example, with harga
    ''' 12500 and qty_old 10, a qty of 4 gives total_harga 50000, a qty of 10 is allowed, and a qty
    ''' of 11 is rejected.
    ''' </summary>
    Private Sub GridView4_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView4.CellValueChanged

        Try

            If e.Column.FieldName = "qty" Then
                Dim harga As Decimal
                Dim max_qty As Decimal = If(Convert.ToString(GridView4.GetRowCellValue(GridView4.FocusedRowHandle, "qty_old")) = "", 0, Convert.ToDecimal(GridView4.GetRowCellValue(GridView4.FocusedRowHandle, "qty_old")))
                harga = If(Convert.ToString(GridView4.GetRowCellValue(GridView4.FocusedRowHandle, "harga")) = "", 0, Convert.ToDecimal(GridView4.GetRowCellValue(GridView4.FocusedRowHandle, "harga")))

                If Convert.ToDecimal(e.Value) > max_qty Then
                    MsgBox("Maaf Quantity yang dimasukkan melebihi dari quantity yang dibeli", MsgBoxStyle.Exclamation, "Informasi")
                    ' Discards the pending edits of the row, so the quantity that was too large is
                    ' not kept.
                    GridView4.CancelUpdateCurrentRow()
                    Exit Sub
                End If

                ' This change raises CellValueChanged again, but for total_harga, so the qty
                ' branch does not run a second time.
                GridView4.SetRowCellValue(GridView4.FocusedRowHandle, "total_harga", harga * Convert.ToDecimal(e.Value))
            End If

        Catch ex As Exception
            Module_Function.viewErrorCatch(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Checks run in order: first at least one deposit amount of 1 or more, then at least one
    ''' return row. Only after both pass are the rows collected and posted to pembelian/retur.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' NumberStyles.Currency accepts the "c0"-masked text, e.g. with a currency symbol and
        ' group separators. Convert.ToInt32 then rounds to a whole number. Text that cannot be
        ' parsed counts as 0.
        Dim nilai_terima_deposit As Decimal
        Dim nilai_deposit_potong_utang As Decimal
        Decimal.TryParse(tbterimadeposit.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, nilai_terima_deposit)
        Decimal.TryParse(tbdepositpotongutang.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, nilai_deposit_potong_utang)
        ' Convert.ToInt32 rounds halves to the nearest even number, so 2.5 becomes 2 and 0.4
        ' becomes 0. A value of 0.4 therefore fails the check below.
        Dim terima_deposit As Integer = Convert.ToInt32(nilai_terima_deposit)
        Dim deposit_potong_utang As Integer = Convert.ToInt32(nilai_deposit_potong_utang)

        ' Both amounts at 0, as they are on load, stop here with a message.
        If terima_deposit < 1 And deposit_potong_utang < 1 Then
            MsgBox("Anda harus mengisi Terima Deposit atau Deposit Potong Utang", vbExclamation, "Informasi")
        ElseIf GridView4.RowCount = 0 Then
            MsgBox("Data produk yang akan diretur belum ada diinput")
        Else
            Try
                Dim produk_retur As New List(Of Produk_Retur)

                ' Every row of GridView4 is sent. Only the ids, qty, source type and expiry go to
                ' the server; harga and total_harga do not.
                For a = 0 To GridView4.RowCount - 1
                    Dim datanya As New Produk_Retur()
                    datanya.id_produk = (GridView4.GetRowCellValue(a, "id_produk")).ToString
                    datanya.id_satuan = (GridView4.GetRowCellValue(a, "id_satuan")).ToString
                    datanya.qty = (GridView4.GetRowCellValue(a, "qty")).ToString
                    datanya.jenis_sumber = (GridView4.GetRowCellValue(a, "jenis_sumber")).ToString
                    datanya.id_etalase_display = (GridView4.GetRowCellValue(a, "id_etalase_display")).ToString
                    datanya.expiry_date = (GridView4.GetRowCellValue(a, "expiry_date")).ToString
                    produk_retur.Add(datanya)
                Next

                pdata = "id_pembelian=" & id_pembelian
                pdata &= "&terima_deposit=" & terima_deposit.ToString
                pdata &= "&deposit_potong_utang=" & deposit_potong_utang.ToString
                pdata &= "&id_pegawai=" & id_user
                ' The product list is sent as a JSON array inside the form-encoded body.
                pdata &= "&list_produk=" & JsonConvert.SerializeObject(produk_retur)
                ' The copy is taken before the token is appended, so the console line and the XML
                ' log hold no token.
                Dim pdataLog As String = pdata
                pdata &= "&token=" & token
                Console.WriteLine(pdataLog)
                Dim json As JObject = baseUrlCRUD("pembelian/retur", pdata, "POST")

                If sukses = True Then

                    ' The returned token replaces the stored one, as in tampilDataDetailPembelian.
                    token = json.Item("token").ToString

                    If json.Item("sukses").ToString() = "True" Then
                        ' The log entry is written only after the server confirms the return.
                        createXMLLog(nama & "MELAKUKAN PENAMBAHAN RETUR PEMBELIAN", pdataLog)
                        MsgBox("Input data berhasil!", vbInformation, "Pesan")
                        ' Setting DialogResult closes a form shown with ShowDialog and hands OK
                        ' back to the caller.
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Else
                        MsgBox(json.Item("gagal_detail"), vbInformation, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", vbInformation, Nothing)
                End If
            Catch ex As Exception
                Module_Function.viewErrorCatch(ex)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Closes the form without posting anything. Any return rows that were entered are lost.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
