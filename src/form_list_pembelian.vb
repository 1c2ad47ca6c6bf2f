' Shows supplier purchases from the server's pembelian/list endpoint in a grid, filtered by a date
' range. On load, both date pickers are set to today, the table columns are built, and today's
' purchases are fetched. Button7 fetches again for the chosen range. Each fetch fills the shared
' tablePembelian and replaces the shared token.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json

Public Class form_list_pembelian
    ''' <summary>
    ''' Must run before any fetch, because rows are later added by position in this exact column
    ''' order.
    ''' </summary>
    Sub createTablePembelian()
        'master table'
        tablePembelian.Columns.Add(New DataColumn("id_pembelian", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("nomor_faktur", GetType(String)))
        tablePembelian.Columns.Add(New DataColumn("tanggal_faktur", GetType(Date)))
        tablePembelian.Columns.Add(New DataColumn("nama_supplier", GetType(String)))
        GridControl4.DataSource = tablePembelian
    End Sub
    Dim pdata As String = ""
    Dim tablePembelian As New DataTable
    Sub tampilDataPembelian(ByVal nomor_faktur As String, ByVal id_produk As String, ByVal utang_only As String, ByVal start_date As String, ByVal end_date As String)
        Try
            ' The grid is detached first, so it stays empty if the server cannot be reached or
            ' reports failure.
            GridControl4.DataSource = Nothing
            ' Filters go as key=value pairs joined by &. Unused filters are sent as empty strings.
            pdata = "nomor_faktur=" & nomor_faktur
            pdata &= "&id_produk=" & id_produk
            pdata &= "&utang_only=" & utang_only
            pdata &= "&start_date=" & start_date
            pdata &= "&end_date=" & end_date
            pdata &= "&token=" & token
            Dim data As JObject = baseUrlCRUD("pembelian/list", pdata, "GET")
            If sukses = True Then
                ' The server returns a new token with each reply, and the next request sends that
                ' one.
                token = data("token").ToString
                If data("sukses").ToString = "True" Then
                    'mengambil data
                    Dim results As List(Of JToken) = data.Children().ToList
                    For Each item As JProperty In results
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                'kosongkan tabel
                                tablePembelian.Clear()
                                Dim listPembelian As List(Of Pembelian) = JsonConvert.DeserializeObject(Of List(Of Pembelian))(item.Value.ToString)
                                For Each d As Pembelian In listPembelian
                                    ' The date string from the JSON is turned into a Date to match
                                    ' the tanggal_faktur column.
                                    tablePembelian.Rows.Add(d.id_pembelian, d.nomor_faktur, CDate(d.tanggal_faktur), d.nama_supplier)
                                Next
                                GridControl4.DataSource = tablePembelian
                        End Select
                    Next
                Else
                    MsgBox(data("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub form_list_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateEdit1.EditValue = Now
        DateEdit5.EditValue = Now
        createTablePembelian()
        tampilDataPembelian("", "", "", Format(Now, "yyyy-MM-dd"), Format(Now, "yyyy-MM-dd"))
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' DateEdit5 is the start and DateEdit1 the end. A start one day after the end is rejected.
        If CDate(DateEdit5.EditValue) > CDate(DateEdit1.EditValue) Then
            MsgBox("Tanggal yang dimasukkan keliru")
        Else
            tampilDataPembelian("", "", "", Format(CDate(DateEdit5.EditValue), "yyyy-MM-dd"), Format(CDate(DateEdit1.EditValue), "yyyy-MM-dd"))
        End If
    End Sub

    Private Sub GridView4_DoubleClick(sender As Object, e As EventArgs) Handles GridView4.DoubleClick
        ' Setting DialogResult closes a modally shown form with an OK result.
        DialogResult = DialogResult.OK
    End Sub
End Class
