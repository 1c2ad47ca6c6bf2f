' A product-report picker: each radio button selects a report type and enables at most one lookup
' editor to filter it, and the save button builds the matching DevExpress report, shows it in a
' modal preview and closes the form. Load fills the product, category and etalase lookups, then
' checks RadioButton5, which empties and disables every lookup. The radio handlers and clear()
' control which lookup is enabled, and btnsimpan_Click reads the EditValue of the lookup that
' belongs to the checked option.
Imports DevExpress.XtraReports.UI

Public Class Form_laporan_produk
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        ' The warehouse report takes no filter, so every lookup is disabled and emptied.
        clear()

    End Sub


    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        ' Only the category lookup is enabled. The other lookups keep their old values, but the
        ' category branch of btnsimpan_Click reads only searchkategori.
        searchjenis.Enabled = False
        searchproduk.Enabled = False
        searchkategori.Enabled = True
        SearchEtalase.Enabled = False

    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        clear()

    End Sub
    ''' <summary>
    ''' Disables and blanks all four lookups. RadioButton4, 5 and 6 use it because their reports
    ''' take no parameters.
    ''' </summary>
    Sub clear()
        searchjenis.Enabled = False
        searchjenis.EditValue = ""
        searchproduk.Enabled = False
        searchproduk.EditValue = ""
        searchkategori.Enabled = False
        searchkategori.EditValue = ""
        SearchEtalase.Enabled = False
        SearchEtalase.EditValue = ""
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        searchjenis.Enabled = False
        searchproduk.Enabled = True
        searchkategori.Enabled = False
        SearchEtalase.Enabled = False

    End Sub

    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub

    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        ' The first checked option in this chain picks the report. If none is checked, no report
        ' is shown and the form still closes at the end.
        If RadioButton5.Checked = True Then
            Dim report As New report_produk_all
            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the tool and report are disposed only after the user
            ' closes the preview.
            print.Dispose()
            report.Dispose()
            Me.Close()
        ElseIf RadioButton1.Checked = True Then
            ' Convert.ToString turns Nothing into "", so a lookup that was never set counts as not
            ' chosen.
            If Convert.ToString(searchproduk.EditValue) = "" Then
                MsgBox("Produk belum dipilih", vbExclamation, "Informasi")
                ' Leaving early keeps the form open so a product can still be picked.
                Exit Sub
            Else

                Dim report = New report_produk_by
                ' report_produk_by has three filter parameters. The unused ones are set to "", and
                ' all three are hidden so the preview does not ask the user for them.
                report.Parameters.Item("id_produk").Value = Convert.ToString(searchproduk.EditValue)
                report.Parameters.Item("id_kategori").Value = ""
                report.Parameters.Item("jenis").Value = ""
                report.Parameters.Item("id_produk").Visible = False
                report.Parameters.Item("jenis").Visible = False
                report.Parameters.Item("id_kategori").Visible = False

                report.CreateDocument()
                Dim print = New ReportPrintTool(report)
                print.ShowPreviewDialog()
                print.Dispose()
                report.Dispose()
            End If
        ElseIf RadioButton3.Checked = True Then
            ' Unlike the product branch, there is no empty check here, so an unchosen category is
            ' passed on as "".
            Dim report = New report_produk_by
            report.Parameters.Item("id_produk").Value = ""
            report.Parameters.Item("jenis").Value = ""
            report.Parameters.Item("id_kategori").Value = Convert.ToString(searchkategori.EditValue)
            report.Parameters.Item("id_produk").Visible = False
            report.Parameters.Item("id_kategori").Visible = False
            report.Parameters.Item("jenis").Visible = False


            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            print.Dispose()
            report.Dispose()
        ElseIf RadioButton2.Checked = True Then
            Dim report = New report_produk_by
            report.Parameters.Item("id_produk").Value = ""
            ' searchjenis is not filled in Load, so its value comes only from what the editor
            ' itself holds.
            report.Parameters.Item("jenis").Value = Convert.ToString(searchjenis.EditValue)
            report.Parameters.Item("id_kategori").Value = ""
            report.Parameters.Item("id_produk").Visible = False
            report.Parameters.Item("id_kategori").Visible = False
            report.Parameters.Item("jenis").Visible = False


            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            print.Dispose()
            report.Dispose()
        ElseIf RadioButton6.Checked = True Then
            Dim report As New report_produk_by_display
            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            print.Dispose()
            report.Dispose()
        ElseIf RadioButton4.Checked = True Then
            Dim report As New report_produk_by_gudang
            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            print.Dispose()
            report.Dispose()
        ElseIf RadioButton7.Checked = True Then
            Dim report = New report_produk_by_etalase
            ' The etalase report takes a single parameter, hidden from the preview just like the
            ' others.
            report.Parameters.Item("id_etalase").Value = Convert.ToString(SearchEtalase.EditValue)
            report.Parameters.Item("id_etalase").Visible = False

            report.CreateDocument()
            Dim print = New ReportPrintTool(report)
            print.ShowPreviewDialog()
            print.Dispose()
            report.Dispose()
        End If
        ' Reached after every branch except the early exit for a missing product.
        Me.Close()

    End Sub

    Private Sub Form_laporan_produk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitLookUpProduk(searchproduk)
        Call InitLookUpData(searchkategori, dataMaster("kategori/list"))
        Call InitLookUpData(SearchEtalase, dataMaster("gudang/list_etalase"))
        ' Setting Checked raises RadioButton5_CheckedChanged, which calls clear(), so the form
        ' opens with the all-products option and no active filter.
        RadioButton5.Checked = True
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Only the product-type lookup is enabled for this option.
        searchjenis.Enabled = True
        searchproduk.Enabled = False
        searchkategori.Enabled = False
        SearchEtalase.Enabled = False

    End Sub

    Private Sub Form_laporan_produk_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        ' Only the etalase lookup is enabled. Its value feeds the id_etalase parameter.
        SearchEtalase.Enabled = True
        searchjenis.Enabled = False
        searchproduk.Enabled = False
        searchkategori.Enabled = False

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        clear()

    End Sub
End Class
