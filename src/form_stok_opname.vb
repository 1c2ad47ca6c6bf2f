' Records a stock-opname adjustment for one product and unit, and posts it to the
' "produk/stok_opname" endpoint. The caller must set id_produk, id_satuan, jenis_sumber and
' id_etalase_display before showing the form. On save, the quantity, reason and note are joined
' with those fields and shared session values into a form-encoded body. The token returned by the
' server replaces the shared token. On success the dialog closes with OK.
Imports DevExpress.Data.Helpers
Imports System.Data.SqlClient
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Public Class form_stok_opname
    Public id_produk As String = ""
    Public id_satuan As String = ""
    Public jenis_sumber As String = ""
    Public id_etalase_display As String = ""
    Private pdata As String = ""
    Private Sub form_stok_opname_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts at "0", which the quantity check rejects, so the user must type a real quantity.
        tbsisastok.Text = "0"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        Dim sisa As Long
        ' Accepts only whole numbers of 1 or more; blank, "0" and "abc" all stop here.
        If Not Long.TryParse(tbsisastok.Text, sisa) OrElse sisa < 1 Then
            MsgBox("Quantity harus diinput terlebih dahulu", vbExclamation, "Informasi")
            Exit Sub
        End If


        Try
            Dim jenis = ""
            If rbhilang.Checked Then
                jenis = "HILANG"
            ElseIf rbrusak.Checked Then
                jenis = "RUSAK"
            ElseIf rblainnya.Checked Then
                jenis = "LAINNYA"
            End If

            pdata = "id_produk=" & id_produk
            pdata = pdata & "&id_satuan=" & id_satuan
            pdata = pdata & "&jenis_sumber=" & jenis_sumber
            pdata = pdata & "&id_etalase_display=" & id_etalase_display
            ' An expiry date is sent only for ETALASE sources; for any other source the parameter
            ' is sent with no value.
            pdata = pdata & "&expiry_date=" & If(jenis_sumber = "ETALASE", Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd"), "")
            pdata = pdata & "&sisa_stok=" & Convert.ToInt64(tbsisastok.Text)
            pdata = pdata & "&qty_kemasan="
            pdata = pdata & "&jenis=" & jenis
            ' The free-text note is percent-encoded, so an "&" or "=" in it cannot split the body
            ' into extra parameters.
            pdata = pdata & "&keterangan=" & Uri.EscapeDataString(tbketerangan.Text)
            pdata = pdata & "&id_pegawai=" & id_user
            pdata = pdata & "&token=" & token
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            ' Masks the token so neither the console nor the XML log shows it.
            Dim logdata As String = pdata.Replace("&token=" & token, "&token=***")
            Console.WriteLine(logdata)
            Dim jObject As JObject = baseUrlCRUD("produk/stok_opname", pdata, "POST")

            If sukses Then
                ' Takes the new token before checking "sukses", so later requests use it even when
                ' this one is rejected.
                token = jObject.Item("token").ToString()

                If jObject.Item("sukses").ToString() = "True" Then
                    createXMLLog(base_api.nama & "MELAKUKAN PENAMBAHAN STOK OPNAME", logdata)
                    MsgBox("Input data berhasil!", vbInformation, "Pesan")
                    DialogResult = DialogResult.OK
                Else
                    MsgBox(jObject.Item("gagal_detail"), vbInformation, "Pesan")
                End If
            Else
                MsgBox("Tidak Tersambung Ke Server!", vbInformation)
            End If

        Catch ex As Exception
            viewErrorCatch(ex)
        End Try


    End Sub


End Class
