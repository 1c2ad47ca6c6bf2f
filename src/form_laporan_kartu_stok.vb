Imports DevExpress.XtraReports.UI

''' <summary>
''' Kartu stok: a product's stock movements over a period, with the running balance, previewed as the
''' report_kartu_stok report. The period covers whole days, as in the other laporan forms.
''' </summary>
Public Class form_laporan_kartu_stok
    ''' <summary>
    ''' Both dates start at today, so an unchanged form reports a single day.
    ''' </summary>
    Private Sub form_laporan_kartu_stok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DateEdit1.EditValue = Now
        DateEdit2.EditValue = Now
        Call InitLookUpProduk(searchproduk)
    End Sub

    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        If Convert.ToString(searchproduk.EditValue) = "" Then
            MsgBox("Produk belum dipilih", vbExclamation, "Informasi")
            Exit Sub
        ElseIf Convert.ToString(DateEdit1.EditValue) = "" Or Convert.ToString(DateEdit2.EditValue) = "" Then
            MsgBox("Silakan Pilih tanggal terlebih dahulu.", MsgBoxStyle.Exclamation, "Informasi")
            Exit Sub
        End If
        Dim report As New report_kartu_stok
        report.Parameters("id_produk").Value = Convert.ToString(searchproduk.EditValue)
        ' The start is pinned to 00:00:00 and the end to 23:59:59, so choosing day 5 to day 7
        ' covers from the start of day 5 to the last second of day 7.
        report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
        report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
        ' Hidden parameters keep their set values, and the preview does not offer them for
        ' editing.
        report.Parameters("id_produk").Visible = False
        report.Parameters("tgl_awal").Visible = False
        report.Parameters("tgl_akhir").Visible = False
        ' The pages are built before the preview opens.
        report.CreateDocument()
        Dim print = New ReportPrintTool(report)
        print.ShowPreviewDialog()
        ' ShowPreviewDialog is modal, so this form closes only after the preview is closed.
        Me.Close()
    End Sub

    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub
End Class
