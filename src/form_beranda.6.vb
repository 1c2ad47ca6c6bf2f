' Opens modal dialogs from buttons, ribbon items and grid double-clicks on the main ribbon form:
' preorder handling, barcode printing, moving stock between display, etalase and gudang
' penerimaan, purchase details, payment history and a product report. Most handlers follow one
' shape: build the dialog, fill its public fields, call ShowDialog, and reload the affected grid
' only when the dialog returns OK. Reloads read their filters from this form's own controls:
' SearchLookUpEdit3/4 for display, SearchLookUpEdit5/6 plus DateEdit3 for etalase, and DateEdit5/6
' for preorders. One handler posts a done-force request through baseUrlCRUD and replaces the
' shared token with the one the server returns.
Imports System
Imports System.Data.Odbc
Imports Newtonsoft.Json.Linq
Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "data operasional"

    ''' <summary>
    ''' Adds a preorder through form_tambah_preorder; the preorder grid is reloaded only when that
    ''' dialog confirms with OK, so a cancelled dialog leaves the grid unchanged.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim open_form As New form_tambah_preorder()
        If open_form.ShowDialog() = DialogResult.OK Then
            ' The seven leading filters are passed as empty strings and only the date range is
            ' filled in. An empty DateEdit gives Nothing, and Convert.ToDateTime turns that into
            ' DateTime.MinValue, so the bound becomes "0001-01-01" rather than an error.
            tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    ''' <summary>
    ''' Opens form_cetak_barcode and ignores its result, because no grid on this form needs
    ''' reloading afterwards.
    ''' </summary>
    Private Sub btnsupplier_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsupplier.ItemClick
        Dim open_form As New form_cetak_barcode()
        open_form.ShowDialog()
    End Sub

#End Region


#Region "data display"


    ''' <summary>
    ''' Opens form_produk_ke_display with is_display = True. After OK only the display grid is
    ''' reloaded, filtered by the current SearchLookUpEdit3 and SearchLookUpEdit4 values.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim form_open As New form_produk_ke_display()
        form_open.is_display = True
        If form_open.ShowDialog() = DialogResult.OK Then
            tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
        End If
    End Sub

    ''' <summary>
    ''' Uses the same dialog as Button14 with is_display = False, so the etalase grid is reloaded
    ''' here instead of the display grid.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim form_open As New form_produk_ke_display()
        form_open.is_display = False
        If form_open.ShowDialog() = DialogResult.OK Then
            Dim expiry_date As String
            ' An empty DateEdit3 yields "" from Convert.ToString and is passed on as an empty
            ' expiry filter. Any other value is reformatted as yyyy-MM-dd. The same expression
            ' recurs wherever the etalase grid is reloaded.
            expiry_date = If(Convert.ToString(DateEdit3.EditValue) = "", "", Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd"))
            Call tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause. The dialog is form_produk_display_ke_gudang_penerimaan, and
    ''' is_display = True pairs it with a display-grid reload.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs)
        Dim form_open As New form_produk_display_ke_gudang_penerimaan()
        form_open.is_display = True
        If form_open.ShowDialog() = DialogResult.OK Then
            tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of Button16_Click with is_display = False; on OK it reloads the etalase grid
    ''' using the DateEdit3 expiry filter.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs)
        Dim form_open As New form_produk_display_ke_gudang_penerimaan()
        form_open.is_display = False
        If form_open.ShowDialog() = DialogResult.OK Then
            Dim expiry_date As String
            expiry_date = If(Convert.ToString(DateEdit3.EditValue) = "", "", Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd"))
            Call tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause. It opens form_display_ke_etalase with is_display = True and reloads
    ''' the display grid on OK.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs)
        Dim form_open As New form_display_ke_etalase()
        form_open.is_display = True
        If form_open.ShowDialog() = DialogResult.OK Then
            tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
        End If
    End Sub

    ''' <summary>
    ''' Works only on a focused row with a non-empty nama_produk. A row with no data returns Nothing
    ''' from GetRowCellValue, which becomes "", so nothing opens. The row handle is read once and
    ''' reused for every cell read below.
    ''' </summary>
    Private Sub GridView31_DoubleClick(sender As Object, e As EventArgs) Handles GridView31.DoubleClick
        Dim row_ke = GridView31.FocusedRowHandle
        If Convert.ToString(GridView31.GetRowCellValue(row_ke, "nama_produk")) <> "" Then
            Dim nForm As New form_pilih_perpindahan_produk_display()
            ' The picker reports the chosen move in pilihan. Only "display_2_etalase" and
            ' "display_2_gudang_penerimaan" are acted on, and any other value closes silently.
            If nForm.ShowDialog() = DialogResult.OK Then
                If nForm.pilihan = "display_2_etalase" Then
                    Dim open_form As New form_display_ke_etalase()
                    open_form.tbproduk.Text = Convert.ToString(GridView31.GetRowCellValue(row_ke, "nama_produk"))
                    open_form.tbsatuan.Text = Convert.ToString(GridView31.GetRowCellValue(row_ke, "nama_satuan"))
                    ' The display grid's id_display column goes into the dialog's
                    ' id_display_etalase field, the same field the etalase grid fills from
                    ' id_etalase.
                    open_form.id_display_etalase = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_display"))
                    open_form.id_produk = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_produk"))
                    open_form.id_satuan = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_satuan"))
                    ' Convert.ToDecimal returns 0 for a Nothing cell and throws for DBNull or
                    ' non-numeric text. Nothing in this handler catches that exception.
                    open_form.qty = Convert.ToDecimal(GridView31.GetRowCellValue(row_ke, "qty"))
                    ' is_display = True tells the shared dialog that the source is the display
                    ' grid, matching the display reload below.
                    open_form.is_display = True
                    If open_form.ShowDialog() = DialogResult.OK Then
                        Call tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
                    End If
                ElseIf nForm.pilihan = "display_2_gudang_penerimaan" Then
                    ' Same row-to-dialog copy as the branch above, but the target is
                    ' form_produk_display_ke_gudang_penerimaan.
                    Dim open_form As New form_produk_display_ke_gudang_penerimaan()
                    open_form.tbproduk.Text = Convert.ToString(GridView31.GetRowCellValue(row_ke, "nama_produk"))
                    open_form.tbsatuan.Text = Convert.ToString(GridView31.GetRowCellValue(row_ke, "nama_satuan"))
                    open_form.id_display_etalase = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_display"))
                    open_form.id_produk = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_produk"))
                    open_form.id_satuan = Convert.ToString(GridView31.GetRowCellValue(row_ke, "id_satuan"))
                    open_form.qty = Convert.ToDecimal(GridView31.GetRowCellValue(row_ke, "qty"))
                    open_form.is_display = True
                    If open_form.ShowDialog() = DialogResult.OK Then
                        Call tampilDataCariProdukDisplay(Convert.ToString(SearchLookUpEdit3.EditValue), Convert.ToString(SearchLookUpEdit4.EditValue))
                    End If
                End If
            End If
        End If
    End Sub
#End Region


#Region "data etalase"


    ''' <summary>
    ''' Etalase counterpart of the display double-click, with the same non-empty nama_produk guard.
    ''' Its picker offers three moves, and each confirmed move reloads the etalase grid with the
    ''' DateEdit3 expiry filter.
    ''' </summary>
    Private Sub GridView33_DoubleClick(sender As Object, e As EventArgs) Handles GridView33.DoubleClick
        Dim row_ke = GridView33.FocusedRowHandle
        If Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_produk")) <> "" Then
            Dim nForm As New form_pilih_perpindahan_produk_etalase()
            If nForm.ShowDialog() = DialogResult.OK Then
                If nForm.pilihan = "etalase_2_display" Then
                    Dim open_form As New form_display_ke_etalase()
                    open_form.tbproduk.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_produk"))
                    ' This grid names the unit column nama_kemasan, not nama_satuan, so the text
                    ' comes from a differently named column than in the display handler.
                    open_form.tbsatuan.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_kemasan"))
                    ' id_etalase fills the same id_display_etalase field that the display handler
                    ' fills from id_display. is_display = False below tells the dialog which of
                    ' the two it received.
                    open_form.id_display_etalase = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_etalase"))
                    open_form.id_produk = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_produk"))
                    open_form.id_satuan = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_satuan"))
                    open_form.qty = Convert.ToDecimal(GridView33.GetRowCellValue(row_ke, "qty"))
                    open_form.is_display = False
                    If open_form.ShowDialog() = DialogResult.OK Then
                        Dim expiry_date As String
                        expiry_date = If(Convert.ToString(DateEdit3.EditValue) = "", "", Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd"))
                        Call tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
                    End If
                ElseIf nForm.pilihan = "etalase_2_gudang_penerimaan" Then
                    Dim open_form As New form_produk_display_ke_gudang_penerimaan()
                    open_form.tbproduk.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_produk"))
                    open_form.tbsatuan.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_kemasan"))
                    open_form.id_display_etalase = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_etalase"))
                    open_form.id_produk = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_produk"))
                    open_form.id_satuan = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_satuan"))
                    open_form.qty = Convert.ToDecimal(GridView33.GetRowCellValue(row_ke, "qty"))
                    open_form.is_display = False
                    If open_form.ShowDialog() = DialogResult.OK Then
                        Dim expiry_date As String
                        expiry_date = If(Convert.ToString(DateEdit3.EditValue) = "", "", Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd"))
                        Call tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
                    End If
                ElseIf nForm.pilihan = "etalase_2_etalase" Then
                    ' The etalase-to-etalase dialog has its own id_etalase field and no is_display
                    ' flag, so only the row values are copied.
                    Dim open_form As New form_etalase_ke_etalase()
                    open_form.tbproduk.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_produk"))
                    open_form.tbsatuan.Text = Convert.ToString(GridView33.GetRowCellValue(row_ke, "nama_kemasan"))
                    open_form.id_etalase = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_etalase"))
                    open_form.id_produk = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_produk"))
                    open_form.id_satuan = Convert.ToString(GridView33.GetRowCellValue(row_ke, "id_satuan"))
                    ' Same conversion rule as above: a Nothing qty becomes 0, and DBNull throws.
                    open_form.qty = Convert.ToDecimal(GridView33.GetRowCellValue(row_ke, "qty"))
                    If open_form.ShowDialog() = DialogResult.OK Then
                        Dim expiry_date As String
                        expiry_date = If(Convert.ToString(DateEdit3.EditValue) = "", "", Format(Convert.ToDateTime(DateEdit3.EditValue), "yyyy-MM-dd"))
                        Call tampilDataCariProdukEtalase(Convert.ToString(SearchLookUpEdit5.EditValue), Convert.ToString(SearchLookUpEdit6.EditValue), expiry_date)
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "menu pembelian"
    ''' <summary>
    ''' Runs as a two-step chain. form_list_preorder opened with is_open picks a preorder, and
    ''' form_acc_preorder then acts on it. The id is read from the list dialog's GridView4 after it
    ''' has closed, so it is whatever row had focus when OK was pressed.
    ''' </summary>
    Private Sub Button15_Click_1(sender As Object, e As EventArgs) Handles Button15.Click
        Dim open_form As New form_list_preorder()
        open_form.is_open = True
        If open_form.ShowDialog() = DialogResult.OK Then
            Dim open_form_next As New form_acc_preorder()
            open_form_next.id_preorder = Convert.ToString(open_form.GridView4.GetRowCellValue(open_form.GridView4.FocusedRowHandle, "id_preorder"))
            If open_form_next.ShowDialog() = DialogResult.OK Then
                tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same chain as Button15_Click_1, but the list is opened with is_acc and the chosen preorder
    ''' goes to form_order_preorder.
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click
        Dim open_form As New form_list_preorder()
        open_form.is_acc = True
        If open_form.ShowDialog() = DialogResult.OK Then
            Dim open_form_next As New form_order_preorder()
            open_form_next.id_preorder = Convert.ToString(open_form.GridView4.GetRowCellValue(open_form.GridView4.FocusedRowHandle, "id_preorder"))
            If open_form_next.ShowDialog() = DialogResult.OK Then
                tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' No row check is made here: with no focused row the id is "", and form_detail_preorder still
    ''' opens.
    ''' </summary>
    Private Sub GridView4_DoubleClick(sender As Object, e As EventArgs) Handles GridView4.DoubleClick
        Dim open_form As New form_detail_preorder()
        open_form.id_preorder = Convert.ToString(GridView4.GetRowCellValue(GridView4.FocusedRowHandle, "id_preorder"))
        open_form.ShowDialog()
    End Sub


    ''' <summary>
    ''' The list is opened with is_order = False and is_done_force = True. The preorder chosen there
    ''' is then posted to the done_force endpoint, with no further dialog in between.
    ''' </summary>
    Private Sub Button17_Click_1(sender As Object, e As EventArgs) Handles Button17.Click
        Dim open_form As New form_list_preorder()
        open_form.is_order = False
        open_form.is_done_force = True
        If open_form.ShowDialog() = DialogResult.OK Then
            Try
                ' The body is a form-encoded string of id_preorder, id_pegawai and token, built by
                ' plain concatenation in this order. The token stays last so the Split calls below
                ' can cut it off.
                pdata = "id_preorder=" & Convert.ToString(open_form.GridView4.GetRowCellValue(open_form.GridView4.FocusedRowHandle, "id_preorder"))
                pdata = pdata & "&id_pegawai=" & id_user
                pdata = pdata & "&token=" & token
                ' Split at "&token=" and taking element 0 keeps everything before the token. Both
                ' the console line and the XML log therefore leave the token out.
                Console.WriteLine(Split(pdata, "&token=")(0))
                ' The shared sukses flag is tested next. Only when it is True is the parsed
                ' response read; otherwise the "not connected" message is shown.
                Dim parsedData As JObject = baseUrlCRUD("pembelian/preorder/done_force", pdata, "POST")
                If sukses = True Then
                    ' The new token is stored before the server's own sukses field is checked, so
                    ' it is kept even when the request is rejected.
                    token = parsedData("token").ToString()
                    ' JSON true turns into the string "True" through ToString, so a boolean and
                    ' the text "True" are treated the same here.
                    If parsedData("sukses").ToString = "True" Then
                        createXMLLog(nama & "MELAKUKAN DONE FORCE PREORDER", Split(pdata, "&token=")(0))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        tampilDataPoPembelian("", "", "", "", "", "", "", Format(Convert.ToDateTime(DateEdit5.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit6.EditValue), "yyyy-MM-dd"))
                    Else
                        ' On rejection, gagal_detail from the response is shown and the grid is
                        ' not reloaded.
                        MsgBox(parsedData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' Any exception in this block goes to viewErrorCatch, for example a response
                ' without a token key or a failed parse.
                Call viewErrorCatch(ex)
            End Try

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills form_detail_pembelian straight from the focused purchase row; nothing is fetched from
    ''' the server here. The money columns are copied as raw strings, so the detail form shows them
    ''' exactly as the grid holds them.
    ''' </summary>
    Private Sub GridView3_DoubleClick(sender As Object, e As EventArgs) Handles GridView3.DoubleClick
        Dim open_form As New form_detail_pembelian()
        Dim row_ke = GridView3.FocusedRowHandle
        open_form.id_pembelian = Convert.ToString(GridView3.GetRowCellValue(row_ke, "id_pembelian"))
        open_form.tbnomorfaktur.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "nomor_faktur"))
        ' A Nothing date cell becomes DateTime.MinValue and a DBNull cell throws, so both date
        ' columns must hold values.
        open_form.dttgltransaksi.EditValue = Convert.ToDateTime(GridView3.GetRowCellValue(row_ke, "tanggal_faktur"))
        open_form.dttgljatuhtempo.EditValue = Convert.ToDateTime(GridView3.GetRowCellValue(row_ke, "jatuh_tempo"))
        open_form.tbketerangan.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "keterangan"))

        open_form.tbsupplier.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "nama_supplier"))

        open_form.tbtotalpenjualan.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "total_kredit"))
        open_form.tbsisa.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "sisa_kredit"))

        open_form.tbpenggunaandeposit.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "penggunaan_deposit"))
        open_form.tbpotongannominalawal.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "potongan_nominal_nota_awal"))
        open_form.tbpotongannominalakhir.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "potongan_nominal_nota_akhir"))
        open_form.tbpotonganpersen.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "persentase_potongan_nota"))

        open_form.tbtunai.Text = Convert.ToString(GridView3.GetRowCellValue(row_ke, "tunai"))
        open_form.ShowDialog()
    End Sub

#Region "history pembayaran"
    ''' <summary>
    ''' Loads payment history for the DateEdit4 to DateEdit13 range. Equal dates pass the check and
    ''' give a single-day range, while a start later than the end only shows a message and loads
    ''' nothing.
    ''' </summary>
    Private Sub Button19_Click_1(sender As Object, e As EventArgs) Handles Button19.Click
        If Convert.ToDateTime(DateEdit4.EditValue) > Convert.ToDateTime(DateEdit13.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru...", MsgBoxStyle.Exclamation, "Informasi")
        Else
            tampilDataHistoryPembayaran("", "", Format(Convert.ToDateTime(DateEdit4.EditValue), "yyyy-MM-dd"), Format(Convert.ToDateTime(DateEdit13.EditValue), "yyyy-MM-dd"))
        End If

    End Sub

    ''' <summary>
    ''' Switches to the payment tab, sets both date editors to now, and loads today's history. This
    ''' keeps the editors and the loaded range in agreement for the Button19 reload that follows.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        TampilTabPages(tabPembayaran)
        DateEdit4.EditValue = Now
        DateEdit13.EditValue = Now
        tampilDataHistoryPembayaran("", "", Format(Now, "yyyy-MM-dd"), Format(Now, "yyyy-MM-dd"))
    End Sub
#End Region

    ''' <summary>
    ''' Passes the focused row's id_pembelian to form_lihat_history_pembayaran. With no focused row
    ''' it passes "", because no guard is applied.
    ''' </summary>
    Private Sub GridView9_DoubleClick(sender As Object, e As EventArgs) Handles GridView9.DoubleClick
        Dim id_pembelian = Convert.ToString(GridView9.GetRowCellValue(GridView9.FocusedRowHandle, "id_pembelian"))
        Dim open_form As New form_lihat_history_pembayaran()
        open_form.id_pembelian = id_pembelian
        open_form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens Form_laporan_produk modally and ignores its result.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Dim open_form As New Form_laporan_produk()
        open_form.ShowDialog()
    End Sub
End Class
