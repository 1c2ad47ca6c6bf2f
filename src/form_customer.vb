' A dialog for creating or editing a customer through the server API. The caller sets is_new, and
' for an edit also id_customer and id_kota, before the form loads. Load fills the city lookup and
' then either selects the given city or clears the fields. The save button checks the fields and
' stops at the first one that fails. It then builds a URL-encoded body, posts it to the input or
' edit endpoint, stores the token the server returns, and logs the request with the token removed.
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json.Linq
Public Class form_customer
    Public is_new As Boolean = True
    Public id_customer As String = ""
    Public id_kota As String = ""
    Public is_change_saldo As Boolean = False
    ''' <summary>
    ''' Holds the body of the most recent request; both save branches overwrite it completely before
    ''' use.
    ''' </summary>
    Dim pdata As String = ""
    Private Sub form_customer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitLookUpDataKota(searchkota, dataMaster("kota/list"))
        tbnamacustomer.Select()
        ' For an edit, the balance box is locked because the edit request never sends a deposit.
        If is_new = False Then
            searchkota.EditValue = id_kota
            tbsaldo.Enabled = False
        Else
            tbsaldo.Text = "0"
            tbnamacustomer.Text = ""
            tbalamat.Text = ""
            tbnotelpon.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim nsaldo As Decimal
        ' Currency style with the current culture also accepts currency symbols and group
        ' separators, so "1,500" under en-US parses to 1500.
        If Not Decimal.TryParse(tbsaldo.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, nsaldo) Then
            tbsaldo.ErrorText = "Saldo wajib diisi"
            Exit Sub
        End If
        Dim json As JObject
        ' Each check sets only its own ErrorText and exits, so one click flags at most one field.
        If tbnamacustomer.Text.Trim.Length = 0 Then
            tbnamacustomer.ErrorText = "Nama wajib diisi"
            Exit Sub
        End If
        If nsaldo < 0 Then
            tbsaldo.ErrorText = "Saldo wajib diisi"
            Exit Sub
        End If
        ' Convert.ToString turns a Nothing EditValue into "", so an empty city selection fails
        ' here too.
        If Convert.ToString(searchkota.EditValue) = "" Then
            searchkota.ErrorText = "Kota wajib diisi"
            Exit Sub
        End If
        If tbalamat.Text.Trim.Length = 0 Then
            tbalamat.ErrorText = "Alamat wajib diisi"
            Exit Sub
        End If
        If tbnotelpon.Text.Trim.Length = 0 Then
            tbnotelpon.ErrorText = "Nomor Telpon wajib diisi"
            Exit Sub
        End If
        If is_new = True Then
            Try
                pdata = "nama=" + Uri.EscapeDataString(tbnamacustomer.Text)
                ' The deposit and city id are appended without escaping; CStr formats the decimal
                ' using the current culture.
                pdata = pdata + "&deposit=" + CStr(nsaldo)
                pdata = pdata + "&id_kota=" + searchkota.EditValue.ToString
                pdata = pdata + "&alamat=" + Uri.EscapeDataString(tbalamat.Text)
                pdata = pdata + "&no_telp=" + Uri.EscapeDataString(tbnotelpon.Text)
                pdata = pdata + "&token=" + base_api.token
                pdata = pdata + "&id_outlet=" + base_api.id_outlet
                json = baseUrlCRUD("customer/input", pdata, "POST")
                ' The reply is read only when base_api.sukses is set, and the token is replaced so
                ' that later calls use the new one.
                If base_api.sukses Then
                    base_api.token = json("token").ToString
                    If json("sukses").ToString = "True" Then
                        ' The regex strips the token parameter so it never reaches the log.
                        createXMLLog(nama + "MELAKUKAN PENAMBAHAN CUSTOMER", Regex.Replace(pdata, "&token=[^&]*", ""))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        DialogResult = DialogResult.OK
                    Else
                        ' On a server rejection the form stays open with its inputs intact so they
                        ' can be corrected and saved again.
                        MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        Else
            Try
                ' An edit identifies the record by id_customer and leaves out the deposit.
                pdata = "id=" + id_customer
                pdata = pdata + "&nama=" + Uri.EscapeDataString(tbnamacustomer.Text)
                pdata = pdata + "&id_kota=" + searchkota.EditValue.ToString
                pdata = pdata + "&alamat=" + Uri.EscapeDataString(tbalamat.Text)
                pdata = pdata + "&no_telp=" + Uri.EscapeDataString(tbnotelpon.Text)
                pdata = pdata + "&token=" + base_api.token
                pdata = pdata + "&id_outlet=" + base_api.id_outlet
                json = baseUrlCRUD("customer/edit", pdata, "POST")
                If base_api.sukses Then
                    base_api.token = json("token").ToString
                    If json("sukses").ToString = "True" Then
                        createXMLLog(nama + "MELAKUKAN PERUBAHAN CUSTOMER", Regex.Replace(pdata, "&token=[^&]*", ""))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        DialogResult = DialogResult.OK
                    Else
                        MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If

    End Sub

End Class
