Imports DevExpress.XtraReports.UI

''' <summary>
''' Barcode labels: the chosen product and the number of labels go to the barcode report as its
''' id_produk and jumlah parameters, and the report opens in a preview.
''' </summary>
Public Class form_cetak_barcode
    Private Sub form_cetak_barcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpProduk(searchproduk)
    End Sub

    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        If Convert.ToString(searchproduk.EditValue) = "" Then
            MsgBox("Produk belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        ElseIf Val(tbjumlah.Text) < 1 Then
            MsgBox("Jumlah label belum diisi", vbExclamation, "Informasi")
            Exit Sub
        End If
        Dim report As New barcode
        report.Parameters("id_produk").Value = Convert.ToInt32(searchproduk.EditValue)
        report.Parameters("jumlah").Value = CInt(Val(tbjumlah.Text))
        report.Parameters("id_produk").Visible = False
        report.Parameters("jumlah").Visible = False
        report.CreateDocument()
        Dim print = New ReportPrintTool(report)
        print.ShowPreviewDialog()
        Me.Close()
    End Sub

    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub
End Class
