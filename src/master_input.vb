Imports Newtonsoft.Json.Linq

' Saving shared by the master-data dialogs (form_kota, form_kategori, form_outlet, form_gudang,
' form_etalase, form_pegawai, form_tambah_akun).
Module master_input
    ''' <summary>
    ''' Posts pdata plus rahasia (sent but kept out of the log) with the session's outlet and token.
    ''' True when the server stored the row; otherwise its message has been shown.
    ''' </summary>
    Public Function simpanMaster(url As String, pdata As String, Optional rahasia As String = "") As Boolean
        Try
            Dim readData As JObject = baseUrlCRUD(url, pdata & rahasia & "&id_outlet=" & base_api.id_outlet & "&token=" & token, "POST")
            If Not sukses Then
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                Return False
            End If
            ' Each response carries a new token that the next request must send.
            token = readData("token").ToString
            If readData("sukses").ToString <> "True" Then
                MsgBox(readData("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                Return False
            End If
            createXMLLog(base_api.nama & " MELAKUKAN PENAMBAHAN " & url, pdata)
            MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
            Return True
        Catch ex As Exception
            viewErrorCatch(ex)
            Return False
        End Try
    End Function
End Module
