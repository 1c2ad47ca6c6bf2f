' Adds a new supplier or edits an existing one through the server API. Before showing the form,
' the caller sets is_new, and for an edit also id_supplier and id_kota. Load fills the city
' lookup, then either clears the fields or preselects the city. The save button checks the
' required fields in order, builds a URL-encoded body and posts it to the input or edit endpoint.
' It then stores the returned token, logs the body without its token, and sets DialogResult to OK
' on success.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Linq

Public Class form_tambah_supplier
    ''' <summary>
    ''' is_new picks the input or edit endpoint; id_supplier is sent as id when editing, and id_kota
    ''' preselects the city on load.
    ''' </summary>
    Public is_new As Boolean = True, id_supplier As String = "", id_kota As String = "", is_change_saldo As Boolean = False
    ''' <summary>
    ''' Holds the request body last built, used both for the POST and for the log entry.
    ''' </summary>
    Dim pdata As String = ""
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only the first failing field gets an error per click: with name and address both empty,
        ' only the name error shows, and nothing is sent until all five checks pass.
        If (tbnamasupplier.Text.Trim.Length = 0) Then
            tbnamasupplier.ErrorText = "Nama Supplier wajib diisi"
        ElseIf tblimitjatuhtempo.Text.Trim.Length = 0 Then
            tblimitjatuhtempo.ErrorText = "Saldo wajib diisi"
        ElseIf Convert.ToString(searchkota.EditValue) = "" Then
            searchkota.ErrorText = "Kota wajib diisi"
        ElseIf tbalamat.Text.Trim.Length = 0 Then
            tbalamat.ErrorText = "Alamat wajib diisi"
        ElseIf tbnomortelpon.Text.Trim.Length = 0 Then
            tbnomortelpon.ErrorText = "Nomor Telpon wajib diisi"
        ElseIf is_new Then
            Try
                pdata = "nama=" + Uri.EscapeDataString(tbnamasupplier.Text)
                pdata += "&id_kota=" + searchkota.EditValue.ToString
                pdata += "&alamat=" + Uri.EscapeDataString(tbalamat.Text)
                pdata += "&no_telp=" + Uri.EscapeDataString(tbnomortelpon.Text)
                pdata += "&limit_jatuh_tempo=" + tblimitjatuhtempo.Text
                pdata += "&token=" + base_api.token
                pdata += "&id_outlet=" + base_api.id_outlet
                Dim jo As JObject = base_api.baseUrlCRUD("supplier/input", pdata, "POST")
                If base_api.sukses Then
                    ' The token is replaced whenever the server answered, even when sukses is not
                    ' "True", so the next request carries the fresh one.
                    base_api.token = jo.Item("token").ToString
                    If jo.Item("sukses").ToString = "True" Then
                        ' The regex removes "&token=" and its value up to the next "&", so the log
                        ' keeps id_outlet but not the token.
                        base_xml.createXMLLog(base_api.nama + "MELAKUKAN PENAMBAHAN SUPPLIER", Regex.Replace(pdata, "&token=[^&]*", ""))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        MsgBox(jo.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        Else
            Try
                ' The edit body begins with id so the server knows which supplier to update; the
                ' other fields match the input body.
                pdata = "id=" + id_supplier
                pdata += "&nama=" + Uri.EscapeDataString(tbnamasupplier.Text)
                pdata += "&limit_jatuh_tempo=" + tblimitjatuhtempo.Text
                pdata += "&id_kota=" + searchkota.EditValue.ToString
                pdata += "&alamat=" + Uri.EscapeDataString(tbalamat.Text)
                pdata += "&no_telp=" + Uri.EscapeDataString(tbnomortelpon.Text)
                pdata += "&token=" + base_api.token
                pdata += "&id_outlet=" + base_api.id_outlet
                Dim jo As JObject = base_api.baseUrlCRUD("supplier/edit", pdata, "POST")
                If base_api.sukses Then
                    base_api.token = jo.Item("token").ToString
                    If jo.Item("sukses").ToString = "True" Then
                        base_xml.createXMLLog(base_api.nama + "MELAKUKAN PERUBAHAN SUPPLIER", Regex.Replace(pdata, "&token=[^&]*", ""))
                        MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        MsgBox(jo.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
                    End If
                Else
                    MsgBox("Tidak Tersambung Ke Server!", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                viewErrorCatch(ex)
            End Try
        End If
    End Sub

    Private Sub form_tambah_supplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookup is filled before EditValue is set below, so id_kota can match a loaded city.
        InitLookUpDataKota(searchkota, base_api.dataMaster("kota/list"))
        tbnamasupplier.Select()
        If is_new = True Then
            ' A new supplier's limit starts at 0 days.
            tblimitjatuhtempo.Text = "0"
            tbnamasupplier.Text = ""
            tbalamat.Text = ""
            tbnomortelpon.Text = ""
        Else
            searchkota.EditValue = id_kota
        End If
    End Sub
End Class
