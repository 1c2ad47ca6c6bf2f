Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' The lines of one sales return (penjualan/detail_retur), opened from the Retur Penjualan grid.
''' </summary>
Public Class Form_Detail_retur_penjualan
    ''' <summary>
    ''' id must be set before the form loads, since Load sends it as the id of
    ''' penjualan/detail_retur.
    ''' </summary>
    Public id, id_penjualan As String
    ''' <summary>
    ''' The grid's source; Load gives it typed columns, so both quantity columns hold Decimal values
    ''' rather than text.
    ''' </summary>
    Dim tableRetur As New DataTable

    Private Sub Form_Detail_retur_penjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tableRetur.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("satuan", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("jumlah_retur", GetType(Decimal)))
        tableRetur.Columns.Add(New DataColumn("sisa_retur", GetType(Decimal)))
        Try
            ' The token in the reply replaces the stored one before the reply's own sukses is
            ' checked, so a refused request still updates it.
            Dim myObj As JObject = baseUrlCRUD("penjualan/detail_retur", "id=" & id & "&token=" & token, "GET")
            If sukses Then
                token = myObj("token").ToString
                If myObj("sukses").ToString = "True" Then
                    ' Quantities come dot-decimal; the comma makes them parse under the id-ID culture.
                    For Each value As Retur_detail In JsonConvert.DeserializeObject(Of List(Of Retur_detail))(myObj("data").ToString)
                        ' Values follow the column order added above. A quantity that still fails
                        ' to parse after the swap throws into the Catch, leaving the grid unbound;
                        ' "2.5" becomes "2,5" and then 2.5.
                        tableRetur.Rows.Add(value.nama_produk, value.satuan, Convert.ToDecimal(value.jumlah_retur.Replace(".", ",")), Convert.ToDecimal(value.sisa_retur.Replace(".", ",")))
                    Next
                    ' Bound only after every row is added; a refused reply leaves the grid with no
                    ' source.
                    GridControl1.DataSource = tableRetur
                Else
                    MsgBox(myObj("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
