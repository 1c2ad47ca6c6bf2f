Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Net
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Module members are shared by every caller: the session token, the last request's success flag
''' and the database objects are read and overwritten on each call, so the result of one call
''' depends on which calls ran before it.
''' </summary>
Module base_api
    ''' <summary>
    ''' token goes out with each API request and is replaced by the token returned in each
    ''' successful response, so every request uses the token from the last success.
    ''' </summary>
    Public token As String = "TESTING", ip_address_url As String = "localhost", total_data As Integer = 50
    Private server_url As String = "http://" + ip_address_url + My.Settings.path_api
    ''' <summary>
    ''' None of these are assigned in this module; id_outlet is appended to several request strings,
    ''' so it must be set before those calls or the parameter is sent empty.
    ''' </summary>
    Public nama As String, id_user As String, jabatan As String, penempatan As String, is_allowed As String, id_outlet_login As String, nama_outlet_login As String, perusahaan As String, kode_kasir As String, id_outlet As String, server_user As String, server_password As String, server_host As String, server_database As String, server_api As String, client_id As String, client_secret As String
    ''' <summary>
    ''' baseUrlCRUD writes sukses and callers read it straight after; KonekDB replaces konek on
    ''' every call, and CheckData and GetDataTabel replace cmd and dr.
    ''' </summary>
    Public sukses As Boolean, konek As MySqlConnection, cmd As New MySqlCommand, dr As MySqlDataReader
    ''' <summary>
    ''' Shared request buffer: each request builder resets it with "=" before appending, so no
    ''' parameters carry over from an earlier call.
    ''' </summary>
    Private pdata As String
    ''' <summary>
    ''' Page counters start at 0, and nothing in this module updates them.
    ''' </summary>
    Public total_page_etalase_gudang As Integer = 0
    Public total_page_penyimpanan_sementara As Integer = 0
    Public total_page_log_pemindahan_produk As Integer = 0
    Public total_page_pembelian As Integer = 0
    Public total_page_produk As Integer = 0
    Public total_page_penjualan As Integer = 0


    ''' <summary>
    ''' Captured once at startup from the folder the application runs from.
    ''' </summary>
    Public strPath As String = Application.StartupPath

    ''' <summary>
    ''' Sends pdata to server_url plus linkapi and returns the response parsed as a JSON object; on
    ''' a network or JSON failure it closes the splash form, shows a message, sets sukses to False
    ''' and returns Nothing, so callers must test sukses before they index the result.
    ''' </summary>
    Public Function baseUrlCRUD(linkapi As String, pdata As String, method As String) As JObject
        Dim o As JObject = Nothing
        Try
            Dim request As HttpWebRequest
            Dim responsereader As StreamReader
            ' The method is compared exactly and case-sensitively, so only "POST" and "GET" send a
            ' request.
            Select Case method
                Case "POST"
                    request = WebRequest.Create(server_url & linkapi)
                    request.Method = "POST"
                    ' Encoding.ASCII turns any non-ASCII character in pdata into "?", and the form
                    ' body is sent as those bytes.
                    Dim byteArray() As Byte = System.Text.Encoding.ASCII.GetBytes(pdata)
                    request.ContentType = "application/x-www-form-urlencoded"
                    ' The length is the byte count of the body and must be set before
                    ' GetRequestStream opens the stream.
                    request.ContentLength = byteArray.Length
                    request.Credentials = New NetworkCredential("root", "") 'user,password pc
                    Using datastream As Stream = request.GetRequestStream
                        datastream.Write(byteArray, 0, byteArray.Length)
                    End Using
                    Dim responsestring As String
                    ' GetResponse throws a WebException on HTTP error statuses, so error bodies
                    ' reach the WebException handler and are not parsed.
                    Using response As HttpWebResponse = request.GetResponse, sr As New StreamReader(response.GetResponseStream)
                        responsestring = sr.ReadToEnd
                    End Using
                    Console.WriteLine(pdata)
                    Console.WriteLine(responsestring)
                    ' JObject.Parse needs an object at the root; an array or plain text throws a
                    ' JsonReaderException, which the JsonException handler catches.
                    o = JObject.Parse(responsestring)
                Case "GET"
                    ' For example, linkapi "supplier/list" with pdata "katakunci=&token=abc"
                    ' requests server_url & "supplier/list?katakunci=&token=abc".
                    Console.WriteLine(server_url & linkapi & "?" & pdata)
                    request = WebRequest.Create(server_url & linkapi & "?" & pdata)
                    request.Method = "GET"
                    Using response As HttpWebResponse = request.GetResponse()
                        responsereader = New StreamReader(response.GetResponseStream())
                        ' Untyped DeserializeObject yields a JObject for an object root, and late
                        ' binding assigns it to o.
                        o = JsonConvert.DeserializeObject(responsereader.ReadToEnd())
                        responsereader.Close()
                    End Using
            End Select

            ' Reached only after the response has been read and parsed, so a True sukses means
            ' parsed JSON came back.
            sukses = True
            Dim parsed As JObject = JObject.Parse(o.ToString)
            ' Each handled outcome closes the splash form, so a splash a caller shows before the
            ' request is dismissed whether the request succeeds or fails.
            SplashScreenManager.CloseForm(False)
            Return parsed
        Catch ex As WebException
            SplashScreenManager.CloseForm(False)
            MsgBox("Terjadi Gangguan Koneksi Ke Server (Respon Code : " & ex.Status.ToString & " Isi Error : " & ex.Message, MsgBoxStyle.Information,)
            sukses = False
            Return Nothing
        Catch ex As JsonException
            SplashScreenManager.CloseForm(False)
            MsgBox("Respon dari server tidak valid. Isi Error : " & ex.Message, MsgBoxStyle.Information,)
            sukses = False
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Gets a list from any endpoint that returns its rows under "data" and converts them straight
    ''' to a DataTable whose columns are taken from the JSON rows; on any failure it returns an
    ''' empty DataTable rather than Nothing, so grids can bind without a null check.
    ''' </summary>
    Public Function dataMaster(url As String) As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&token=" & token
        pdata += "&id_outlet=" & id_outlet
        Dim parsed As JObject = baseUrlCRUD(url, pdata, "GET")

        ' There are two checks: sukses is transport success, and the server's own "sukses" field
        ' is compared as text; a JSON true becomes "True" through ToString, so a false or a
        ' missing field takes the Else branch or fails.
        If sukses Then
            If parsed("sukses").ToString = "True" Then
                ' The token is rotated before the data is read, so the next request from any
                ' function sends this new token.
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    ' Only the "data" property is used; the other keys, such as sukses, token and
                    ' gagal_detail, are skipped.
                    Select Case item.Name
                        Case "data"
                            btl = JsonConvert.DeserializeObject(Of DataTable)(item.Value.ToString)
                    End Select
                Next
            Else
                ' Shows the server's failure text from gagal_detail.
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Supplier list, sent with an empty search keyword and with no outlet parameter.
    ''' </summary>
    Public Function dataMasterSupplier() As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&token=" & token
        Dim parsed As JObject = baseUrlCRUD("supplier/list", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            ' The round trip through a typed list limits the table's columns to
                            ' the properties of SupplierDataSource and their types, so extra
                            ' server fields are dropped.
                            Dim datasuply As List(Of SupplierDataSource) = JsonConvert.DeserializeObject(Of List(Of SupplierDataSource))(item.Value.ToString)
                            btl = JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(datasuply))
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Customer list, also mapped through SupplierDataSource, so its columns follow that class's
    ''' properties.
    ''' </summary>
    Public Function dataMasterCustomer() As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&token=" & token
        Dim parsed As JObject = baseUrlCRUD("customer/list", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Dim datasuply As List(Of SupplierDataSource) = JsonConvert.DeserializeObject(Of List(Of SupplierDataSource))(item.Value.ToString)
                            btl = JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(datasuply))
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Product list for the current outlet with its filters and paging left empty; the rows are
    ''' mapped through ProdukDataSource before they become a table.
    ''' </summary>
    Public Function dataMasterProduk() As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&jenis_produk="
        pdata += "&total_data="
        pdata += "&pagination_number="
        pdata += "&token=" & token
        pdata += "&id_outlet=" & id_outlet
        Dim parsed As JObject = baseUrlCRUD("produk/list_simple", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Dim dataproduk As List(Of ProdukDataSource) = JsonConvert.DeserializeObject(Of List(Of ProdukDataSource))(item.Value.ToString)
                            btl = JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(dataproduk))
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Same endpoint as dataMasterProduk, but the product type is fixed to "BAHAN OPERASIONAL".
    ''' </summary>
    Public Function dataMasterProdukProduksi() As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&jenis_produk=BAHAN OPERASIONAL"
        pdata += "&total_data="
        pdata += "&pagination_number="
        pdata += "&token=" & token
        pdata += "&id_outlet=" & id_outlet
        Dim parsed As JObject = baseUrlCRUD("produk/list_simple", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Dim dataproduk As List(Of ProdukDataSource) = JsonConvert.DeserializeObject(Of List(Of ProdukDataSource))(item.Value.ToString)
                            btl = JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(dataproduk))
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Returns the "data" object as a ProdukDetail; on any failure, or when the response has no
    ''' "data" key, it returns Nothing, so callers must check for Nothing before they use the
    ''' result.
    ''' </summary>
    Public Function dataDetailProduk(id_produk As String) As ProdukDetail
        pdata = "id=" & id_produk
        pdata += "&barcode="
        pdata += "&available_only="
        pdata += "&for_kasir=0"
        pdata += "&token=" & token
        pdata += "&id_outlet=" & id_outlet
        ' for_kasir is fixed at 0 and barcode is left empty, so the product is looked up only by
        ' id.
        Dim parsed As JObject = baseUrlCRUD("produk/detail", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Return JsonConvert.DeserializeObject(Of ProdukDetail)(item.Value.ToString)
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Items of one product on one warehouse display shelf; the DataTable columns come directly
    ''' from the JSON rows, with no typed mapping.
    ''' </summary>
    Public Function dataListBarangEtalaseGudang(id_produk As String, id_etalase As String) As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "id_produk=" & id_produk
        pdata += "&id_etalase=" & id_etalase
        pdata += "&total_data="
        pdata += "&pagination_number="
        pdata += "&token=" & token

        Dim parsed As JObject = baseUrlCRUD("gudang/list_produk_etalase_gudang", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            btl = JsonConvert.DeserializeObject(Of DataTable)(item.Value.ToString)
                    End Select
                Next

            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function

    ''' <summary>
    ''' Display stock rows for one product; these follow the same empty-table-on-failure rule as
    ''' dataMaster.
    ''' </summary>
    Public Function dataListBarangDisplay(id_produk As String) As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "id_produk=" & id_produk
        pdata += "&total_data="
        pdata += "&pagination_number="
        pdata += "&token=" & token

        Dim parsed As JObject = baseUrlCRUD("display/list_produk", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            btl = JsonConvert.DeserializeObject(Of DataTable)(item.Value.ToString)
                    End Select
                Next

            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function


    ''' <summary>
    ''' Temporary storage rows for one product, converted directly from "data" to a DataTable.
    ''' </summary>
    Public Function dataListBarangPenyimpananSementara(id_produk As String) As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "id_produk=" & id_produk
        pdata += "&total_data="
        pdata += "&pagination_number="
        pdata += "&token=" & token

        Dim parsed As JObject = baseUrlCRUD("gudang/list_produk_penyimpanan_sementara", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            btl = JsonConvert.DeserializeObject(Of DataTable)(item.Value.ToString)
                    End Select
                Next

            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function

    ''' <summary>
    ''' Returns a table with six string columns defined here before the request; the request still
    ''' rotates the token when it succeeds.
    ''' </summary>
    Public Function dataMasterEtalaseGudang() As DataTable
        Dim btl As New DataTable
        btl.Columns.Add(New DataColumn("id_etalase_gudang", GetType(String)))
        btl.Columns.Add(New DataColumn("label_etalase_gudang", GetType(String)))
        btl.Columns.Add(New DataColumn("nama_gudang", GetType(String)))
        btl.Columns.Add(New DataColumn("gudang_etalase", GetType(String)))
        btl.Columns.Add(New DataColumn("alamat_gudang", GetType(String)))
        btl.Columns.Add(New DataColumn("telpon_gudang", GetType(String)))
        pdata = "katakunci="
        pdata += "&id_gudang_fr="
        pdata += "&token=" & token
        Dim parsed As JObject = baseUrlCRUD("gudang/list_etalase_gudang", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Dim dataEtalaseGudang As List(Of GudangEtalase) = JsonConvert.DeserializeObject(Of List(Of GudangEtalase))(item.Value.ToString)
                            For Each items As GudangEtalase In dataEtalaseGudang
                            Next
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function
    ''' <summary>
    ''' Employee list with no job title filter and w_akun set to 0; the rows are mapped through
    ''' Pegawai, so the columns follow that class.
    ''' </summary>
    Public Function dataMasterPegawai() As DataTable
        Dim btl As DataTable = New DataTable
        pdata = "katakunci="
        pdata += "&jabatan="
        pdata += "&w_akun=0"
        pdata += "&token=" & token
        Dim parsed As JObject = baseUrlCRUD("pegawai/list", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            Dim datapegawai As List(Of Pegawai) = JsonConvert.DeserializeObject(Of List(Of Pegawai))(item.Value.ToString)
                            btl = JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(datapegawai))
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function

    ''' <summary>
    ''' Single product lookup by id with tersedia=1; on failure it returns a new ProdukDataSource
    ''' with default values instead of Nothing, so callers cannot use a null check to detect
    ''' failure.
    ''' </summary>
    Public Function GetdataProduk(id_produk As String) As ProdukDataSource
        Dim btl As ProdukDataSource = New ProdukDataSource
        pdata = "id=" & id_produk
        pdata += "&barcode="
        pdata += "&tersedia=1"
        pdata += "&token=" & token

        Dim parsed As JObject = baseUrlCRUD("produk/get_by_id_or_barcode", pdata, "GET")

        If sukses Then
            If parsed("sukses").ToString = "True" Then
                token = parsed("token").ToString
                Dim data = parsed.Children().ToList
                For Each item As JProperty In data
                    item.CreateReader()
                    Select Case item.Name
                        Case "data"
                            btl = JsonConvert.DeserializeObject(Of ProdukDataSource)(item.Value.ToString)
                    End Select
                Next
            Else
                MsgBox(parsed("gagal_detail"), MsgBoxStyle.Information, "Pesan")
            End If
        Else
            MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information,)
        End If

        Return btl
    End Function

    ''' <summary>
    ''' Hides the given form and shows form_login.
    ''' </summary>
    Public Sub apierror(name_form As Form)
        name_form.Hide()
        form_login.Show()
    End Sub
    ''' <summary>
    ''' Ping failures are swallowed, so the form title is updated whether or not the host answers.
    ''' </summary>
    Public Sub checkStatusOnline(name_form As Form)
        Try
            My.Computer.Network.Ping("server.example")
        Catch exc As Exception
        End Try
        name_form.Text = "Komp ({user_login.nama_komputer}) - CV. Contoh Usaha, User: ({user_login.username}), Jabatan: ({user_login.jabatan}), Status: ({user_login.status})"
    End Sub

    ''' <summary>
    ''' Opens a throwaway connection from the "koneksi_db" connection string, and Using closes it
    ''' again; on failure it shows the raw exception text and then a general message, and returns
    ''' False.
    ''' </summary>
    Public Function isKonekDB() As Boolean
        Try
            Dim str As String = System.Configuration.ConfigurationManager.ConnectionStrings("koneksi_db").ConnectionString
            Using Sqlconect As New MySqlConnection(str)
                If Sqlconect.State = ConnectionState.Closed Then
                    Sqlconect.Open()
                    Return True
                Else
                    Return False
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("Koneksi ke database Bermasalah/Belum Terhubung, Periksa koneksi jaringan...", MsgBoxStyle.Critical, "Pesan")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces konek with a new connection and leaves it open when it returns True, so the caller
    ''' must close it; on failure it shows a message and returns False.
    ''' </summary>
    Public Function KonekDB() As Boolean
        Try
            Dim str As String = System.Configuration.ConfigurationManager.ConnectionStrings("koneksi_db").ConnectionString
            konek = New MySqlConnection(str)
            If konek.State = ConnectionState.Closed Then
                konek.Open()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox("Koneksi ke database Bermasalah/Belum Terhubung, Periksa koneksi jaringan...", MsgBoxStyle.Critical, "Pesan")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the query yields at least one row; when there are no rows, when KonekDB
    ''' fails or when an exception is caught, it ends with the default False.
    ''' </summary>
    Public Function CheckData(query As String) As Boolean
        Try
            If KonekDB() Then
                cmd = New MySqlCommand(query, konek)
                dr = cmd.ExecuteReader
                If dr.HasRows Then
                    CheckData = True
                Else
                    CheckData = False
                End If
                ' The reader is closed before the connection, because the connection is busy while
                ' a reader is open on it.
                dr.Close()
                dr.Dispose()
                konek.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            konek.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns column colum of the first row as text; no rows, a failed connection or an error give
    ''' "", and a DBNull value also gives "" through ToString.
    ''' </summary>
    Public Function GetDataTabel(query As String, colum As String) As String
        GetDataTabel = ""
        Try
            If KonekDB Then
                cmd = New MySqlCommand(query, konek)
                dr = cmd.ExecuteReader
                If dr.HasRows Then
                    ' Only the first row is read; any further rows are ignored.
                    dr.Read()
                    GetDataTabel = dr(colum).ToString
                End If
                dr.Close()
                dr.Dispose()
                konek.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            konek.Close()
        End Try
    End Function
    ''' <summary>
    ''' Serialises the product's harga_grosir and reads it back as a DataTable, so the columns
    ''' follow the fields of its elements.
    ''' </summary>
    Public Function dataSatuanByProduk(produk As ProdukDetail) As DataTable
        Return JsonConvert.DeserializeObject(Of DataTable)(JsonConvert.SerializeObject(produk.harga_grosir))
    End Function
End Module
