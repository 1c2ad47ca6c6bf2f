' Lists the stock of one product across display shelves by querying the etalase/list_produk
' endpoint and showing the rows in a grid. On load the form first builds the table columns and
' then fetches and fills the rows. The caller sets id_produk, id_outlet and is_transfer before
' showing the form. Double-clicking a row ends the form with an OK result.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_list_produk_etalase
    Dim pdata As String = ""
    Public id_produk As String = ""
    Public id_outlet As String = ""
    Public is_transfer As Boolean = False
    Dim tableCariProdukEtalase As New DataTable
    Private Sub tampilDataCariProdukEtalase(id_etalase As String, expiry_date As String)
        Try
            GridControl23.DataSource = Nothing
            ' In transfer mode the product, shelf and expiry filters go out empty and the caller's
            ' id_outlet is used; otherwise the filters are sent as given, with base_api.id_outlet.
            pdata = "id_produk=" & If(is_transfer, "", id_produk)
            pdata &= "&id_etalase=" & If(is_transfer, "", id_etalase)
            pdata &= "&expiry_date=" & If(is_transfer, "", expiry_date)
            pdata &= "&token=" & token
            pdata &= "&id_outlet=" & If(is_transfer, id_outlet, base_api.id_outlet)

            Dim data_api = base_api.baseUrlCRUD("etalase/list_produk", pdata, "GET")
            If sukses = True Then
                ' The token from each response replaces the shared token, so the next request
                ' sends the refreshed value.
                token = data_api("token").ToString
                If data_api("sukses").ToString = "True" Then
                    Dim jsonObj_child As List(Of JToken) = data_api.Children().ToList
                    For Each jsonProperty As JProperty In jsonObj_child
                        jsonProperty.CreateReader()
                        Select Case jsonProperty.Name
                            Case "data"
                                ' Clear drops the old rows but keeps the columns, so
                                ' createTableCariProdukEtalase must already have run.
                                tableCariProdukEtalase.Clear()
                                Dim dataStok = JsonConvert.DeserializeObject(Of List(Of CariProdukEtalase))(jsonProperty.Value.ToString)
                                For Each item In dataStok
                                    ' Values are added by position in the column order set in
                                    ' createTableCariProdukEtalase. A qty of "12.5" becomes
                                    ' "12,5", which Convert.ToDecimal reads as 12.5 only under a
                                    ' culture whose decimal separator is a comma.
                                    tableCariProdukEtalase.Rows.Add(item.id_produk, item.nama_produk, item.barcode_produk, item.id_satuan, item.nama_kemasan, item.qty_kemasan, Convert.ToDateTime(item.expiry_date), Convert.ToDecimal(item.qty.Replace(".", ",")), item.id_etalase, item.nama_etalase)
                                Next
                                GridControl23.DataSource = tableCariProdukEtalase
                        End Select
                    Next
                Else
                    MsgBox(data_api("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the schema once; later loads only clear and refill the rows, so calling this twice
    ''' would throw on duplicate column names.
    ''' </summary>
    Sub createTableCariProdukEtalase()
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("barcode_produk", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_satuan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_kemasan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty_kemasan", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("expiry_date", GetType(DateTime)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("id_etalase", GetType(String)))
        tableCariProdukEtalase.Columns.Add(New DataColumn("nama_etalase", GetType(String)))
        GridControl23.DataSource = tableCariProdukEtalase
    End Sub
    Private Sub form_list_produk_etalase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createTableCariProdukEtalase()
        ' Empty shelf and expiry arguments leave only the product and outlet filters in effect.
        tampilDataCariProdukEtalase("", "")
    End Sub

    Private Sub GridView33_DoubleClick(sender As Object, e As EventArgs) Handles GridView33.DoubleClick
        ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
