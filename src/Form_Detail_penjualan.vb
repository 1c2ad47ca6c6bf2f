''' <summary>
''' Shows one sales transaction: its header fields, payment method and item list, fetched from the
''' server through base_api. The caller sets id, nomor_nota, total_transaksi and nama_customer
''' before the form loads. Load first fetches the header by nomor_nota, then builds the item table
''' and binds it to the grid, writes the passed total and customer, and finally fetches the items by
''' id into that table. Each request sends base_api.token and stores the token the server returns,
''' so requests must run one after another. Because Load writes nama_customer after the header
''' request, it replaces the customer name the server returned.
''' </summary>
Public Class Form_Detail_penjualan
    ''' <summary>
    ''' Query string rebuilt from scratch by each request method, so it only ever holds the most
    ''' recent request.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Sent as the key for the item request in daftar_barang.
    ''' </summary>
    Friend id As String
    Friend total_transaksi As String
    Friend nama_customer As String
    ''' <summary>
    ''' Sent as the key for the header request in data_penjualan.
    ''' </summary>
    Friend nomor_nota As String
    ''' <summary>
    ''' Columns are added once in createtable, and daftar_barang replaces the rows on each call.
    ''' </summary>
    Dim table1 As New DataTable
    Dim total_penjualan As Decimal
    Private Sub btnbatal_Click_1(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' NoAction stops the grid from showing its own error dialog when a row fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub Form_Detail_penjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        data_penjualan()
        ' createtable adds columns without checking for them, so it must run exactly once and
        ' before daftar_barang fills the table.
        createtable()
        txttotal.EditValue = total_transaksi
        TextEdit1.EditValue = nama_customer
        daftar_barang()

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Public Sub createtable()
        ' Column order must match the argument order of Rows.Add in daftar_barang.
        table1.Columns.Add(New DataColumn("nama_produk", GetType(String)))
        table1.Columns.Add(New DataColumn("qty", GetType(Decimal)))
        table1.Columns.Add(New DataColumn("nama_satuan", GetType(String)))

        GridControl1.DataSource = table1
    End Sub
    Public Sub data_penjualan()

        pdata = "nomor_nota=" & nomor_nota
        pdata &= "&token=" & base_api.token
        Console.WriteLine("nomor_nota=" & nomor_nota)
        ' baseUrlCRUD reports success through base_api.sukses, so that flag is checked before json
        ' is read.
        Dim json As Newtonsoft.Json.Linq.JObject = base_api.baseUrlCRUD("penjualan/list", pdata, "GET")
        If base_api.sukses = True Then
            ' The returned token replaces the old one, and the next request depends on it.
            base_api.token = json("token").ToString
            ' The success flag is compared as text, so only the exact string "True" passes.
            If json("sukses").ToString = "True" Then

                ' Every property except "data" is ignored.
                For Each vp As Newtonsoft.Json.Linq.JProperty In json.Children.ToList

                    Dim jRead = vp.CreateReader
                    Select Case vp.Name

                        Case "data"
                            Dim table As New DataTable
                            table.Columns.Add(New DataColumn("tanggal_transaksi", GetType(String)))
                            table.Columns.Add(New DataColumn("nomor_nota", GetType(String)))
                            table.Columns.Add(New DataColumn("customer", GetType(String)))
                            table.Columns.Add(New DataColumn("pegawai", GetType(String)))
                            table.Columns.Add(New DataColumn("bayar", GetType(String)))
                            table.Columns.Add(New DataColumn("tunai", GetType(String)))
                            table.Columns.Add(New DataColumn("deposit", GetType(String)))
                            table.Columns.Add(New DataColumn("poin", GetType(String)))
                            table.Columns.Add(New DataColumn("bank_debit", GetType(String)))
                            table.Columns.Add(New DataColumn("bank_kredit", GetType(String)))

                            Dim dataPenjualan = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Penjualan))(vp.Value.ToString)
                            For Each item As Penjualan In dataPenjualan
                                table.Rows.Add(item.tanggal_transaksi, item.nomor_nota, item.nama_customer, item.nama_pegawai_kasir, item.bayar, item.penggunaan_tunai, item.penggunaan_deposit, item.penggunaan_poin, item.bank_debit, item.bank_kredit)
                            Next

                            ' Only the first transaction is used. If the data array is empty there
                            ' is no row 0, and these reads throw an exception that this method
                            ' does not catch.
                            txttgl.Text = table.Rows(0)(0).ToString
                            TextEdit2.Text = table.Rows(0)(1).ToString
                            TextEdit1.Text = table.Rows(0)(2).ToString
                            TextEdit11.Text = table.Rows(0)(3).ToString
                            txtTotalBayar.EditValue = table.Rows(0)(4).ToString

                            ' A bayar of 0 means the sale is on debt. Otherwise the first method
                            ' in the order tunai, deposit, poin, debit, kredit wins, so a split
                            ' payment shows only one method. If none matches, TextEdit4 keeps its
                            ' previous text.
                            If Val(table.Rows(0)(4).ToString) = 0 Then
                                TextEdit4.Text = "Utang"
                            Else
                                ' Val reads the leading number, so "50000" gives 50000 and selects
                                ' Tunai, while blank or non-numeric text gives 0.
                                If Val(table.Rows(0)(5).ToString) > 0 Then
                                    TextEdit4.Text = "Tunai"

                                Else
                                    If Val(table.Rows(0)(6).ToString) > 0 Then
                                        TextEdit4.Text = "Deposit"

                                    Else
                                        If Val(table.Rows(0)(7).ToString) > 0 Then
                                            TextEdit4.Text = "Poin"

                                        Else
                                            ' Unlike the checks above, debit and kredit are
                                            ' compared as strings. For example, "0.00" sorts after
                                            ' "0" and counts as paid, while "0" and an empty
                                            ' string do not.
                                            If table.Rows(0)(8).ToString > "0" Then
                                                TextEdit4.Text = "Bank Debit"
                                            Else
                                                If table.Rows(0)(9).ToString > "0" Then
                                                    TextEdit4.Text = "Bank Kredit"
                                                End If

                                            End If

                                        End If

                                    End If


                                End If
                            End If
                    End Select
                Next
            Else

                ' When the server reports failure, its gagal_detail text is shown.
                MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")

            End If

        Else
            ' sukses is false when the request itself did not complete.
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)

        End If
    End Sub

    Public Sub daftar_barang()
        Try
            ' Detaching the grid first means it does not redraw for each row while table1 is
            ' cleared and refilled.
            GridControl1.DataSource = Nothing
            pdata = "id=" & id
            pdata &= "&token=" & base_api.token
            Console.WriteLine("id=" & id)
            Dim json As Newtonsoft.Json.Linq.JObject = base_api.baseUrlCRUD("penjualan/detail", pdata, "GET")
            If base_api.sukses = True Then
                base_api.token = json("token").ToString
                If json("sukses").ToString = "True" Then

                    For Each vp As Newtonsoft.Json.Linq.JProperty In json.Children.ToList

                        Dim jRead = vp.CreateReader
                        Select Case vp.Name

                            Case "data"

                                ' Clear removes only the rows, so the columns from createtable
                                ' stay in place.
                                table1.Clear()
                                Dim dataPenjualan = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of Detail_penjualan))(vp.Value.ToString)
                                For Each item As Detail_penjualan In dataPenjualan
                                    ' qty goes into a Decimal column, so its value must convert to
                                    ' Decimal.
                                    table1.Rows.Add(item.nama_produk, item.qty, item.nama_satuan)
                                Next

                                ' Rebinding shows the refilled rows. If no "data" property
                                ' arrives, the grid stays unbound.
                                GridControl1.DataSource = table1
                        End Select
                    Next
                Else

                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")

                End If

            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)

            End If




        Catch ex As Exception
            ' Any failure during the request or parsing goes to viewErrorCatch instead of escaping
            ' the Load handler.
            viewErrorCatch(ex)
        End Try
    End Sub

End Class
