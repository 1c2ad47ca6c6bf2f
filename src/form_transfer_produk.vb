' The form builds a list of shelf products to move from a source outlet to a destination outlet
' and posts it to the server. On load, both outlet pickers are filled from the same outlet list,
' and the grid is bound to an in-memory table whose columns are created at that point. Button3
' opens a product picker limited to the chosen source outlet and appends the picked row with
' quantity zero. Button2 checks the selections, serializes the rows to JSON and sends them as a
' form-encoded POST. While the grid holds rows, the source picker stays locked, so every row comes
' from that one outlet.
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Public Class form_transfer_produk
    ''' <summary>
    ''' Backing table for GridView2. It has no columns until createTableSatuanProduk runs during
    ''' Load.
    ''' </summary>
    Dim tableProduk As New DataTable
    ''' <summary>
    ''' Request body for the transfer. Button2 rebuilds it from scratch on each submit.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' These column names must match the names written in Button3 and read back in Button2. The
    ''' expiry_date and qty columns are typed, so the grid holds a real date and decimal.
    ''' </summary>
    Sub createTableSatuanProduk()
        tableProduk.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("nama_satuan", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        tableProduk.Columns.Add(New DataColumn("expiry_date", GetType(Date)))
        tableProduk.Columns.Add(New DataColumn("qty", GetType(Decimal)))

        GridControl1.DataSource = tableProduk
    End Sub


    Private Sub form_transfer_produk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitLookUpData(SearchLookUpEdit1, dataMaster("outlet/list_outlet"))
        InitLookUpData(SearchLookUpEdit2, dataMaster("outlet/list_outlet"))
        createTableSatuanProduk()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The picker lists only the source outlet's products, so the source must be chosen first.
        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Outlet Awal belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        End If

        Dim f As New form_list_produk_etalase
        f.id_outlet = Convert.ToString(SearchLookUpEdit1.EditValue)
        f.is_transfer = True
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Every value is copied from the picker's focused row. Quantity starts at 0, so the
            ' user must type it into the grid. UpdateCurrentRow commits the new-item row into
            ' tableProduk.
            GridView2.AddNewRow()
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("id_satuan"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "id_satuan")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("nama_satuan"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "nama_kemasan")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("id_produk"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "id_produk")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("nama_produk"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "nama_produk")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("expiry_date"), Convert.ToDateTime(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "expiry_date")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("qty"), 0)
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("nama_etalase"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "nama_etalase")))
            GridView2.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, GridView2.Columns("id_etalase"), Convert.ToString(f.GridView33.GetRowCellValue(f.GridView33.FocusedRowHandle, "id_etalase")))
            GridView2.UpdateCurrentRow()

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If Convert.ToString(SearchLookUpEdit1.EditValue) = "" Then
            MsgBox("Outlet Awal belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        End If

        If Convert.ToString(SearchLookUpEdit2.EditValue) = "" Then
            MsgBox("Outlet Tujuan belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        End If

        ' All three checks must pass before anything is built or sent.
        If GridView2.RowCount = 0 Then
            MsgBox("Data produk etalase belum ada diinput", vbExclamation, "Informasi")
            Exit Sub
        End If

        Try
            Dim listPack = New List(Of Produk_Transfer)

            ' Each grid row becomes one Produk_Transfer. Quantity travels as text, and the expiry
            ' date is reformatted as four-digit year, two-digit month and two-digit day.
            For x As Integer = 0 To GridView2.RowCount - 1
                Dim pack As New Produk_Transfer
                pack.id_satuan_fr = GridView2.GetRowCellValue(x, "id_satuan").ToString
                pack.id_produk_fr = GridView2.GetRowCellValue(x, "id_produk").ToString
                pack.qty = GridView2.GetRowCellValue(x, "qty").ToString
                pack.expiry_date = Format(Convert.ToDateTime(GridView2.GetRowCellValue(x, "expiry_date")), "yyyy-MM-dd")
                pack.id_etalase_fr = GridView2.GetRowCellValue(x, "id_etalase").ToString
                listPack.Add(pack)
            Next


            ' The body takes the form key=value pairs joined by "&", with the product list
            ' embedded as a JSON array.
            pdata = "id_outlet_sumber=" + Convert.ToString(SearchLookUpEdit1.EditValue)
            pdata = pdata + "&id_outlet_tujuan=" + Convert.ToString(SearchLookUpEdit2.EditValue)
            pdata = pdata + "&list_produk=" + JsonConvert.SerializeObject(listPack)
            pdata = pdata + "&id_pegawai=" + id_user
            pdata = pdata + "&id_outlet=" + base_api.id_outlet
            ' The body is copied before the token is appended, so the console line and the XML log
            ' never contain the token.
            Dim logData As String = pdata
            pdata = pdata + "&token=" + token
            Console.WriteLine(logData)
            Dim objResponse = baseUrlCRUD("produk/transfer_produk", pdata, "POST")

            ' The sukses flag is read after the call and decides between the server-unreachable
            ' message and inspecting the response.
            If sukses = True Then
                If objResponse("sukses").ToString = "True" Then
                    ' The response carries a new token, which replaces the stored one for the next
                    ' request.
                    token = objResponse("token").ToString
                    createXMLLog(nama & "MELAKUKAN TRANSFER PRODUK", logData)
                    MsgBox("Input data berhasil!", vbInformation, "Pesan")
                    ' Setting DialogResult closes the modal form and reports OK to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    ' On refusal, the server's gagal_detail text is shown and the form stays open,
                    ' so the user can correct the rows and resubmit.
                    MsgBox(objResponse("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If


        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Removing a row changes RowCount, which lets GridView2_RowCountChanged unlock the
            ' source picker once the grid is empty.
            GridView2.DeleteRow(GridView2.FocusedRowHandle)
        End If
    End Sub

    Private Sub GridView3_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            GridView3.DeleteRow(GridView3.FocusedRowHandle)
        End If
    End Sub


    Private Sub GridView2_RowCountChanged(sender As Object, e As EventArgs) Handles GridView2.RowCountChanged
        ' Locking the source picker while rows exist keeps every row tied to the outlet that the
        ' picker listed them from.
        If GridView2.RowCount = 0 Then
            SearchLookUpEdit1.Enabled = True
        Else
            SearchLookUpEdit1.Enabled = False
        End If
    End Sub
End Class
