Imports Newtonsoft.Json.Linq

''' <summary>
''' Login screen: an accepted sign-in fills the shared session values and passes control to
''' form_beranda.
''' </summary>
Public Class form_login
    Private pdata As String

    Private Sub btnlogin_Click(sender As Object, e As EventArgs) Handles btnlogin.Click
        ' Spaces count as input; only an empty box stops the sign-in.
        If tbusername.Text = "" Or tbpassword.Text = "" Then
            MsgBox("Username dan password harus diisi", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Try
            ' Both values are escaped, so an ampersand or equals sign in them cannot break the
            ' form fields.
            pdata = "username=" & Uri.EscapeDataString(tbusername.Text)
            pdata &= "&password=" & Uri.EscapeDataString(tbpassword.Text)
            pdata &= "&token=" & token
            Dim json As JObject = baseUrlCRUD("akun/login", pdata, "POST")
            If sukses Then
                If json("sukses").ToString = "True" Then
                    ' Unlike the other forms, the token is only taken from an accepted reply.
                    token = json("token").ToString
                    Dim data As JToken = json("data")
                    ' These shared values are all set before form_beranda is shown.
                    id_user = data("id_pegawai").ToString
                    nama = data("nama").ToString
                    jabatan = data("jabatan").ToString
                    base_api.id_outlet = data("id_outlet").ToString
                    nama_outlet_login = data("nama_outlet").ToString
                    ' The day's log is read back before anything is logged, so createXMLLog adds to
                    ' the file instead of replacing it.
                    getData()
                    getDataXML()
                    form_beranda.Show()
                    ' Hidden rather than closed, so this form instance stays alive behind
                    ' form_beranda.
                    Me.Hide()
                Else
                    MsgBox(json("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            viewErrorCatch(ex)
        End Try
    End Sub
End Class
