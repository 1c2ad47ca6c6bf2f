' Moves a quantity of a product from one storage "etalase" to another chosen by the user. The
' caller sets the public product, unit and source fields before showing the form. Load fills the
' destination lookup, and Button2 then validates the input, builds a form-encoded body and POSTs
' it to "etalase/etalase_ke_etalase". On success it logs the body and closes the dialog with OK.
Imports DevExpress.XtraGrid
Imports Newtonsoft.Json.Linq

Public Class form_etalase_ke_etalase
    ''' <summary>
    ''' Kept at form level so the same body that was sent is also written to the XML log.
    ''' </summary>
    Dim pdata As String = ""
    Public id_produk, id_satuan As String
    Public qty As Decimal
    Public id_etalase As String

    Private Sub form_etalase_ke_etalase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpEtalaseGudang(searchetalasedisplay)
        Label5.Text = "Etalase"
        tbqty.Text = 0
        dtexpired_date.EditValue = Now
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim qtyValue As Decimal

        If Convert.ToString(searchetalasedisplay.EditValue) = "" Then
            MsgBox("Etalase belum dipilih", MsgBoxStyle.Exclamation, "Informasi")
            searchetalasedisplay.Select()
            Exit Sub

        ElseIf Not Decimal.TryParse(tbqty.Text, qtyValue) OrElse qtyValue <= 0 Then
            MsgBox("Qty harus diatas 0", MsgBoxStyle.Exclamation, "Informasi")
            tbqty.Select()
            Exit Sub
        End If

        Try

            pdata = "id_produk=" & id_produk
            pdata = pdata & "&id_satuan=" & id_satuan
            pdata = pdata & "&id_etalase_sumber=" & id_etalase
            pdata = pdata & "&id_etalase_tujuan=" & Convert.ToString(searchetalasedisplay.EditValue)
            pdata = pdata & "&expiry_date=" & Format(Convert.ToDateTime(dtexpired_date.EditValue), "yyyy-MM-dd")

            ' The raw text is sent, not the parsed qtyValue.
            pdata = pdata & "&qty=" & tbqty.Text
            pdata = pdata & "&token=" & token
            pdata = pdata & "&id_outlet=" & base_api.id_outlet
            pdata = pdata & "&id_pegawai=" & id_user

            Dim jstr As JObject = baseUrlCRUD("etalase/etalase_ke_etalase", pdata, "POST")

            If sukses Then
                ' The token is updated before the success flag is checked, so later requests use
                ' the new token even when this one fails.
                token = jstr.Item("token").ToString
                If jstr.Item("sukses").ToString = "True" Then
                    createXMLLog(nama + "MELAKUKAN PERPINDAHAN ETALASE KE ETALASE", pdata)
                    MsgBox("Input data berhasil!", MsgBoxStyle.Information, "Pesan")
                    ' Setting DialogResult closes a modal form and tells the caller that the move
                    ' was saved.
                    Me.DialogResult = DialogResult.OK
                Else
                    MsgBox(jstr.Item("gagal_detail"), MsgBoxStyle.Information, "Pesan")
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
