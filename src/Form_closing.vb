' Previews a report_kasir report for a chosen date range. Loading the form sets both date pickers
' to now and TextEdit1 to base_api.nama; Button1 checks the inputs, fills the report parameters
' and opens a modal preview.
Imports DevExpress.XtraReports.UI

Public Class Form_closing
    Private Sub Form_closing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.DateEdit1.EditValue = Now
        Me.DateEdit2.EditValue = Now
        Me.TextEdit1.EditValue = base_api.nama
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Convert.ToString turns a cleared (Nothing) picker value into an empty string, so this
        ' catches unselected dates.
        If Convert.ToString(Me.DateEdit1.EditValue) = "" Or Convert.ToString(Me.DateEdit2.EditValue) = "" Then
            MsgBox("Silakan Pilih tanggal terlebih dahulu.", MsgBoxStyle.Exclamation, "Informasi")
        ElseIf Convert.ToString(Me.TextEdit1.EditValue) = "" Then
            MsgBox("User Belum Dipilih", MsgBoxStyle.Exclamation, "Informasi")
        Else
            Dim report As New report_kasir()
            'detail
            report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
            report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
            ' The temp values carry the same dates without any time part.
            report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
            report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
            report.Parameters("id_outlet").Value = "1"
            report.Parameters("temp_awal").Visible = False
            report.Parameters("temp_akhir").Visible = False
            ' The employee comes from base_api.id_user, not from TextEdit1.
            report.Parameters("id_pegawai").Value = base_api.id_user
            report.Parameters("id_outlet").Visible = False
            report.Parameters("id_pegawai").Visible = False
            ' With every parameter hidden, the preview does not prompt for values.
            report.Parameters("tgl_awal").Visible = False
            report.Parameters("tgl_akhir").Visible = False
            report.CreateDocument()
            Dim printtool As ReportPrintTool
            printtool = New ReportPrintTool(report)

            printtool.ShowPreviewDialog()
        End If

    End Sub
End Class
