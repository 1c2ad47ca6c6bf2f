' Loads the warehouse receiving product list from the server into a grid when the form opens. On
' Load, createtable defines and binds the DataTable, and then tampilDataProdukGudangPenerimaan
' sends a GET request, replaces the shared token and fills the table from the response's data
' array. The two must run in that order, because rows are added by position into the columns
' created first.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class form_produk_gudang_penerimaan
    Dim pdata As String = ""
    Dim table As New DataTable
    ''' <summary>
    ''' This runs once, from Load, because adding the same column names again to this table would
    ''' throw a duplicate-name error.
    ''' </summary>
    Public Sub createtable()
        table.Columns.Add(New DataColumn("id_produk", GetType(System.String)))
        table.Columns.Add(New DataColumn("nama", GetType(System.String)))
        table.Columns.Add(New DataColumn("jenis_produk", GetType(System.String)))
        table.Columns.Add(New DataColumn("barcode", GetType(System.String)))
        table.Columns.Add(New DataColumn("qty", GetType(System.Decimal)))
        table.Columns.Add(New DataColumn("kemasan_produk", GetType(List(Of KemasanProdukGudangPenerimaan))))

        GridControl1.DataSource = table
    End Sub
    Private Sub tampilDataProdukGudangPenerimaan()
        Try
            GridControl1.DataSource = Nothing

            ' Only the outlet and the token carry values here; the product, unit and keyword
            ' filters are sent empty.
            pdata = "jenis_data=UNIQUEPRODUK"
            pdata += "&id_produk="
            pdata += "&id_satuan="
            pdata += "&kata_kunci="
            pdata += "&id_outlet=" & base_api.id_outlet
            pdata += "&token=" & token

            Dim jsonDoc As JObject = baseUrlCRUD("produk/list_ed", pdata, "GET")
            ' sukses is a shared flag set by baseUrlCRUD; when it is false the response is not
            ' read, and the grid stays unbound after the reset above.
            If sukses Then
                'hasil adalah token baru
                token = jsonDoc("token").ToString
                If jsonDoc("sukses").ToString = "True" Then
                    '================ = Start Proses Data = ===============
                    '1 Nampung data Tabel anak utama
                    Dim jsonChild = jsonDoc.Children().ToList


                    For Each item As JProperty In jsonChild
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing first keeps a repeated load from piling up duplicate
                                ' rows.
                                table.Clear()
                                Dim data As List(Of ProdukGudangPenerimaan) = JsonConvert.DeserializeObject(Of List(Of ProdukGudangPenerimaan))(item.Value.ToString())
                                For Each itemdata In data
                                    ' Values go into columns by position, so this order must match
                                    ' createtable.
                                    table.Rows.Add(
                                        itemdata.id_produk,
                                        itemdata.nama,
                                        itemdata.jenis_produk,
                                        itemdata.barcode,
                                        itemdata.qty,
                                        itemdata.kemasan_produk
                                    )
                                Next
                                GridControl1.DataSource = table
                        End Select
                    Next
                    '================ = End Proses Data = ===============
                Else
                    MsgBox(jsonDoc("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub form_produk_gudang_penerimaan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createtable()
        tampilDataProdukGudangPenerimaan()
    End Sub

End Class

Public Class ProdukGudangPenerimaan
    Property id_produk As String
    Property nama As String
    Property jenis_produk As String
    Property barcode As String
    Property qty As Decimal
    Property kemasan_produk As List(Of KemasanProdukGudangPenerimaan)
End Class
Public Class KemasanProdukGudangPenerimaan
    Property nama_satuan As String
    ''' <summary>
    ''' These quantities are strings, unlike the Decimal qty of the parent product.
    ''' </summary>
    Property qty As String
    Property qty_kemasan As String
    Property qty_pcs As String
End Class
