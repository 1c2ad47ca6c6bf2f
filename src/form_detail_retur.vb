' Shows the line items of one purchase return in a grid. On load it builds a three-column table
' bound to GridControl2. It then requests the return's details using id_retur and the shared
' token, stores the token from the reply, and fills the table from the reply's data array. A
' failed request or a failed reply shows a message instead.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Class form_detail_retur
    Dim tableRetur As New DataTable
    ''' <summary>
    ''' The caller must set this before the form loads, because Load sends it as the id parameter.
    ''' </summary>
    Public id_retur As String = ""
    Dim pdata As String = ""

    Private Sub form_detail_retur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The columns must exist before tampilDataDetailRetur adds rows, so this call comes first.
        createTableRetur()
        Call tampilDataDetailRetur()
    End Sub

    Sub createTableRetur()
        tableRetur.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("satuan", GetType(String)))
        tableRetur.Columns.Add(New DataColumn("jumlah_retur", GetType(Decimal)))

        GridControl2.DataSource = tableRetur
    End Sub

    Private Sub tampilDataDetailRetur()

        Try
            GridControl2.DataSource = Nothing
            pdata = "id=" & id_retur
            pdata = pdata & "&token=" & token

            Dim myObj As JObject = baseUrlCRUD("pembelian/detail_retur", pdata, "GET")
            If (sukses = True) Then
                ' The token is replaced whenever the server replies, even before the sukses flag
                ' in the body is checked.
                token = myObj.Item("token").ToString
                If (myObj.Item("sukses").ToString = "True") Then
                    Dim myProperties As List(Of JToken) = myObj.Children.ToList
                    For Each item As JProperty In myProperties
                        item.CreateReader()
                        Select Case item.Name
                            Case "data"
                                ' Clearing first keeps a reload from duplicating rows.
                                tableRetur.Clear()
                                Dim data As List(Of Produk_Retur_Detail) = JsonConvert.DeserializeObject(Of List(Of Produk_Retur_Detail))(item.Value.ToString)
                                ' Dots become commas before conversion, so "2.5" reads as 2.5 only
                                ' where the current culture uses a comma as the decimal separator.
                                For Each value As Produk_Retur_Detail In data
                                    'variable diisi dengan elemen objek dalam json
                                    tableRetur.Rows.Add(value.nama_produk, value.satuan, Convert.ToDecimal(value.jumlah_retur.Replace(".", ",")))
                                Next
                                GridControl2.DataSource = tableRetur
                        End Select
                    Next
                Else
                    MsgBox(myObj.Item("gagal_detail"), MsgBoxStyle.Information + vbOKOnly, "Pesan")
                    Exit Sub
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information + vbOKOnly)
            End If

        Catch ex As Exception
            Call viewErrorCatch(ex)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
