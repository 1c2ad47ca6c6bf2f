' Fetches the line items of one purchase from the server and shows them in a grid. On load, the
' form first builds the grid's DataTable columns. It then sends id_pembelian with the shared
' session token to the "pembelian/detail" endpoint, keeps the token the reply returns, and fills
' the table from the reply's "data" array.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Public Class form_detail_pembelian
    ''' <summary>
    ''' The caller must set this before the form loads, because Load sends it as the id value; left
    ''' empty, it sends "id=".
    ''' </summary>
    Public id_pembelian As String = ""
    ''' <summary>
    ''' The columns must exist before rows are added, which is why Load builds them first.
    ''' </summary>
    Dim tableDetailPembelian As New DataTable()
    Dim pdata As String = ""
    Private Sub form_detail_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        createTableDetailPembelian()
        tampilDataDetailPembelian()
    End Sub

    ''' <summary>
    ''' Meant to run once: a second call would add column names that already exist and throw.
    ''' </summary>
    Public Sub createTableDetailPembelian()
        tableDetailPembelian.Columns.Add(New DataColumn("nama_produk", GetType(String)))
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

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub tampilDataDetailPembelian()
        Try
            ' The grid stays unbound unless a "data" property arrives and the rows convert without
            ' error.
            GridControl1.DataSource = Nothing
            ' With id 12 and token T, this builds "id=12&token=T"; neither value is encoded.
            pdata = "id=" + id_pembelian
            pdata = pdata + "&token=" + base_api.token
            Dim jObjects As JObject = base_api.baseUrlCRUD("pembelian/detail", pdata, "GET")
            If base_api.sukses Then
                ' The returned token replaces the shared one before sukses is checked, so later
                ' calls use it even when this request reports failure.
                base_api.token = jObjects("token").ToString()
                ' Compares against "True" because a JSON true gives that text through ToString.
                If jObjects("sukses").ToString() = "True" Then
                    Dim jToken As List(Of JToken) = jObjects.Children().ToList
                    For Each item As JProperty In jToken
                        item.CreateReader()
                        ' Only "data" is handled; other reply properties are skipped.
                        Select Case item.Name
                            Case "data"
                                'load data di gridcontrol
                                tableDetailPembelian.Clear()
                                Dim pembelian As List(Of detail_pembelian) = JsonConvert.DeserializeObject(Of List(Of detail_pembelian))(item.Value.ToString())
                                For Each pem As detail_pembelian In pembelian
                                    ' Values go in the column order set in createTableDetailPembelian, so
                                    ' both must change together. Dots in the quantity become
                                    ' commas so that, under a culture with a comma decimal
                                    ' separator, "2.5" reads as 2,5.
                                    tableDetailPembelian.Rows.Add(pem.nama_produk, pem.nama_satuan, Convert.ToDecimal(pem.qty_pembelian.Replace(".", ",")), Convert.ToDecimal(pem.harga_beli), Convert.ToDecimal(pem.nominal_potongan_awal), Convert.ToDecimal(pem.persentase_potongan_1), Convert.ToDecimal(pem.persentase_potongan_2), Convert.ToDecimal(pem.persentase_potongan_3), Convert.ToDecimal(pem.persentase_potongan_4), Convert.ToDecimal(pem.persentase_potongan_5), Convert.ToDecimal(pem.nominal_potongan_akhir))
                                Next
                                GridControl1.DataSource = tableDetailPembelian
                        End Select
                    Next
                Else
                    ' Shows the server's failure text from gagal_detail.
                    MsgBox(jObjects("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If
        Catch ex As Exception
            ' Network, parsing and decimal conversion errors all end here, leaving the grid
            ' unbound.
            viewErrorCatch(ex)
        End Try
    End Sub

End Class
