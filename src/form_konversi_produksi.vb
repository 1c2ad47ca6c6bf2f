' Records a production conversion from a starting product into a destination product. The user
' picks the starting product, unit, quantity and expiry date, and picks the destination through a
' selection dialog. Material rows with quantities are listed in a grid, and everything is posted
' to the server as one request. The dialog handler fills the destination fields that the save
' handler later reads. The save handler validates the input, builds the payload, sends it, and on
' success keeps the returned token and writes a log.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils


Public Class form_konversi_produksi

    Dim tableProdukEtalase As New DataTable

    Dim tableProdukSatuan As New DataTable
    ''' <summary>
    ''' Builds the materials grid's backing table with a product id and a decimal quantity. Adding a
    ''' column name that already exists throws, so this must run only once, which the Load handler
    ''' does.
    ''' </summary>
    Sub createTableSatuanProduk()

        tableProdukSatuan.Columns.Add(New DataColumn("id_produk_produksi", GetType(String)))
        tableProdukSatuan.Columns.Add(New DataColumn("qty", GetType(Decimal)))

        GridControl2.DataSource = tableProdukSatuan
    End Sub

    ''' <summary>
    ''' Holds the most recent payload so the same string can be both sent and passed to the XML log.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' The date defaults to now so the expiry check passes until it is changed. The table is
    ''' created before the grid's product editor is bound.
    ''' </summary>
    Private Sub form_konversi_produksi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Module_Function.InitLookUpProduk(SearchLookUpEdit1)

        DateEdit1.EditValue = Now

        createTableSatuanProduk()

        Call Module_Function.InitLookUpBarangRepository(RepositoryItemSearchLookUpEdit1, base_api.dataMasterProdukProduksi)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' These destination fields stay empty strings and zero until the selection dialog returns OK,
    ''' and Button2_Click sends whatever they hold.
    ''' </summary>
    Dim id_produk_akhir As String = ""
    Dim id_satuan_akhir As String = ""
    Dim qty_produk_akhir As Decimal = 0
    Dim id_display_etalase_sumber As String = ""
    Dim jenis_sumber_etalase As String = ""

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim f1 As New form_pilih_produk_etalase_display
        If f1.ShowDialog() = DialogResult.OK Then

            jenis_sumber_etalase = f1.jenis_sumber

            ' For "DISPLAY" the values come from GridView31 with id_display. Any other source
            ' reads GridView33, taking id_etalase and nama_kemasan instead.
            If f1.jenis_sumber = "DISPLAY" Then

                id_produk_akhir = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "id_produk"))
                id_satuan_akhir = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "id_satuan"))
                id_display_etalase_sumber = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "id_display"))
                qty_produk_akhir = Convert.ToDecimal(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "qty"))

                tbprodukakhir.Text = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "nama_produk"))
                tbsatuanakhir.Text = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "nama_satuan"))
                tbsumber.Text = Convert.ToString(f1.GridView31.GetRowCellValue(f1.GridView31.FocusedRowHandle, "nama_display"))

            Else

                id_produk_akhir = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "id_produk"))
                id_satuan_akhir = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "id_satuan"))
                id_display_etalase_sumber = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "id_etalase"))
                qty_produk_akhir = Convert.ToDecimal(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "qty"))

                tbprodukakhir.Text = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "nama_produk"))
                tbsatuanakhir.Text = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "nama_kemasan"))
                tbsumber.Text = Convert.ToString(f1.GridView33.GetRowCellValue(f1.GridView33.FocusedRowHandle, "nama_etalase"))
            End If




        End If

        ' The dialog is disposed only after every value has been copied out of its grids.
        f1.Dispose()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Produk Awal belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If

        If Convert.ToString(SearchLookUpEdit2.EditValue) = "" Then
            MsgBox("Satuan Awal belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If

        Dim qtyAwal As Integer
        ' Blank text, non-integers such as "2.5", and 0 or negatives are all rejected before the
        ' payload is built.
        If Not Integer.TryParse(tbqtyawal.Text, qtyAwal) OrElse qtyAwal < 1 Then
            MsgBox("Qty Awal belum diisi", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If




        If GridView3.RowCount = 0 Then
            MsgBox("Data produk etalase belum ada diinput", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If


        ' The comparison is against now minus one day, not midnight. At 10:00 today, yesterday
        ' 12:00 passes but yesterday 09:00 is refused.
        If Convert.ToDateTime(DateEdit1.EditValue) < Now.AddDays(-1) Then
            MsgBox("Tanggal Expired sudah kurang dari tanggal hari ini", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If

        'List simpan
        Dim listObj_loop As New List(Of KonversiProduksi)


        ' Each material row becomes one KonversiProduksi taken from GridColumn1 and GridColumn2.
        ' The list is sent as a single JSON array in bahan_operasional.
        For a As Integer = 0 To GridView3.RowCount - 1

            Dim obj_pkl As New KonversiProduksi
            obj_pkl.id_produk_operasional = GridView3.GetRowCellValue(a, GridColumn1).ToString
            obj_pkl.qty = GridView3.GetRowCellValue(a, GridColumn2).ToString

            listObj_loop.Add(obj_pkl)

        Next

        pdata = "id_produk_awal=" & Convert.ToString(SearchLookUpEdit1.EditValue)
        pdata = pdata & "&id_satuan_awal=" & Convert.ToString(SearchLookUpEdit2.EditValue)
        ' tbqtyawal was already checked by TryParse above, so this conversion sees a positive
        ' integer.
        pdata = pdata & "&qty_produk_awal=" & Convert.ToInt32(tbqtyawal.Text)
        pdata = pdata & "&expiry_date_produk_awal=" & Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
        pdata = pdata & "&jenis_sumber_etalase=" & jenis_sumber_etalase
        pdata = pdata & "&id_display_etalase_sumber=" & id_display_etalase_sumber
        pdata = pdata & "&id_produk_akhir=" & id_produk_akhir
        pdata = pdata & "&qty_produk_akhir=" & qty_produk_akhir
        pdata = pdata & "&id_satuan_akhir=" & id_satuan_akhir

        pdata = pdata & "&bahan_operasional=" & Newtonsoft.Json.JsonConvert.SerializeObject(listObj_loop)

        pdata = pdata & "&id_pegawai=" & id_user
        pdata = pdata & "&id_outlet=" & base_api.id_outlet
        pdata = pdata & "&token=" & token


        ' The console copy drops the token pair so the token is not printed.
        Console.WriteLine(pdata.Replace("&token=" & token, ""))

        Dim resp As Newtonsoft.Json.Linq.JObject = baseUrlCRUD("produk/konversi_produksi", pdata, "POST")
        ' sukses reports whether the server was reached. The response's own "sukses" item reports
        ' whether the conversion was accepted.
        If sukses = True Then

            If resp.Item("sukses").ToString = "True" Then

                ' The server returns a new token, and later requests use the replaced value.
                token = resp.Item("token").ToString


                'create xml berdasarkan pdata
                Call base_xml.createXMLLog(nama & "MELAKUKAN KONVERSI PRODUKSI PRODUK", pdata)

                MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")

                ' Setting DialogResult closes the form when it was shown modally and reports
                ' success to the caller.
                Me.DialogResult = DialogResult.OK


            Else

                ' On rejection the server's gagal_detail text is shown and the form stays open for
                ' correction.
                MsgBox(resp.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")

            End If



        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
        End If


    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            ' The Delete key removes the focused row of the grid.
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        End If
    End Sub

    Private Sub GridView3_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView3.KeyDown
        If e.KeyCode = Keys.Delete Then
            GridView3.DeleteRow(GridView3.FocusedRowHandle)
        End If
    End Sub

    Private Sub GridView2_RowCountChanged(sender As Object, e As EventArgs)
        ' The starting product is locked while GridView2 has rows and unlocked once it is empty.
        If GridView2.RowCount = 0 Then
            SearchLookUpEdit1.Enabled = True
        Else
            SearchLookUpEdit1.Enabled = False
        End If
    End Sub

    Private Sub SearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SearchLookUpEdit1.EditValueChanged

        ' Clearing the selection leaves the unit lookup unchanged. A new product fetches its
        ' details and reloads SearchLookUpEdit2 with that product's units.
        If Convert.ToString(SearchLookUpEdit1.EditValue) <> "" Then


            Dim id_produk As String = SearchLookUpEdit1.EditValue.ToString

            Dim objDetail As ProdukDetail = base_api.dataDetailProduk(id_produk)


            Call InitLookUpSatuanByProduk(SearchLookUpEdit2, base_api.dataSatuanByProduk(objDetail))

        End If


    End Sub
End Class
