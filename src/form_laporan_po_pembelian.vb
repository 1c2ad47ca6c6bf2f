' Builds and previews purchase preorder reports for a chosen date range, in either a summary form
' (report_po_rekap family) or a detail form (report_po_detail family), optionally narrowed by one
' filter. Load sets both date pickers and fills the supplier and employee lookups from base_api.
' The radio handlers enable only the input that belongs to the chosen filter. Button1 fills the
' visible preorder number and the hidden id in TextEdit1 from a list dialog, and any later edit of
' that number clears the id. btnsimpan_Click checks the matching input, fills every report
' parameter, hides them and opens a preview.
Imports DevExpress.XtraReports.UI

Public Class form_laporan_po_pembelian
    ''' <summary>
    ''' Closes the form without building a report; nothing chosen here is kept.
    ''' </summary>
    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prepares the inputs before the user can pick anything: the date range and both lookups must
    ''' be filled here, because btnsimpan_Click reads them directly and has no fallback of its own.
    ''' </summary>
    Private Sub form_laporan_po_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both pickers start at the current date and time; the time part never reaches a report,
        ' because every use below reformats the value to a whole-day boundary.
        DateEdit1.EditValue = Now
        DateEdit2.EditValue = Now
        ' The supplier and employee lists come from base_api.dataMaster with these endpoint paths,
        ' and are bound by the InitLookUp helpers; the lookups' EditValue is what is later sent as
        ' id_supplier and id_user.
        InitLookUpDataSupplier(SearchSupplier, base_api.dataMaster("supplier/list"))
        InitLookUpDataPegawai(SearchUser, base_api.dataMaster("pegawai/list"))
    End Sub

    ''' <summary>
    ''' Picks the report family from RadioButton3 (summary) or RadioButton1 (detail), then the
    ''' filter from RadioOff, RadioSupplier, RadioTransaksi, RadioStatus or RadioUser. Each filtered
    ''' branch validates its input, fills the parameters and shows a modal preview. If no family
    ''' radio or no filter radio is checked, the method ends without any message.
    ''' </summary>
    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        ' The summary branch tests filters in the order Off, Supplier, Transaksi, Status, User;
        ' only the first checked radio is used.
        If RadioButton3.Checked = True Then
            If RadioOff.Checked = True Then
                ' With no filter, the plain summary report gets only the four date parameters, and
                ' none of the filter parameters used by the "_by" reports.
                Dim report As New report_po_rekap
                Dim printTool As ReportPrintTool

                ' The range is widened to whole days. A pick of 14:30 on the first day becomes
                ' that day at "00:00:00", and tgl_akhir becomes the last day at "23:59:59", so
                ' rows from any time on either end day fall inside. A cleared picker gives a null
                ' EditValue, which Convert.ToDateTime turns into DateTime.MinValue rather than an
                ' error.
                report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                ' temp_awal and temp_akhir carry the same days without a time part, alongside the
                ' time-bounded tgl_awal and tgl_akhir.
                report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                ' Hidden parameters are not offered in the preview's parameter panel, so the
                ' values set here are the ones the document is built with.
                report.Parameters("temp_awal").Visible = False
                report.Parameters("temp_akhir").Visible = False

                report.Parameters("tgl_awal").Visible = False
                report.Parameters("tgl_akhir").Visible = False

                ' The document is generated before the print tool is created, so the preview opens
                ' with pages already built from the values above.
                report.CreateDocument()
                printTool = New ReportPrintTool(report)
                printTool.ShowPreviewDialog()
            ElseIf RadioSupplier.Checked = True Then
                ' Convert.ToString turns a null EditValue into an empty string, so an unselected
                ' supplier lookup is caught by this test as well as an empty one.
                If Convert.ToString(SearchSupplier.EditValue) = "" Then
                    MsgBox("Supplier belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    ' Every filtered report gets the same eight parameters. The chosen filter
                    ' carries a value and the other three are set to empty strings, so exactly one
                    ' filter reaches the report.
                    Dim report As New report_po_rekap_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    ' The unused filters are set explicitly here, so they are sent as empty
                    ' strings rather than whatever values the report object starts with.
                    report.Parameters("id_transaksi").Value = ""
                    report.Parameters("status").Value = ""
                    report.Parameters("id_user").Value = ""

                    ' All eight parameters are hidden, including the filter values, so the preview
                    ' cannot show the id that was picked or let it be changed.
                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If

            ElseIf RadioTransaksi.Checked = True Then
                ' This checks the hidden TextEdit1, which holds the value sent to the report.
                If Convert.ToString(TextEdit1.EditValue) = "" Then
                    ' TextEdit1 is filled only by Button1_Click and is emptied by any edit of
                    ' txttransaksi. A number typed by hand therefore always ends here.
                    MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    Dim report As New report_po_rekap_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("id_supplier").Value = ""
                    ' The report filters on the preorder id from TextEdit1, not on the number
                    ' shown in txttransaksi.
                    report.Parameters("id_transaksi").Value = Convert.ToString(TextEdit1.EditValue)

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    report.Parameters("status").Value = ""
                    report.Parameters("id_user").Value = ""

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If


            ElseIf RadioStatus.Checked = True Then
                ' This status test reads the combo's Text, while the value sent below is its
                ' EditValue.
                If CbSatus.Text = "" Then
                    MsgBox("Status Preorder belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    Dim report As New report_po_rekap_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("id_supplier").Value = ""
                    report.Parameters("id_transaksi").Value = ""
                    ' The status is sent as EditValue converted to a string; a null EditValue
                    ' would become an empty string, the same as the unused filters.
                    report.Parameters("status").Value = Convert.ToString(CbSatus.EditValue)

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report.Parameters("id_user").Value = ""

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If

            ElseIf RadioUser.Checked = True Then
                ' An empty employee lookup is refused in the same way as the supplier test, before
                ' any report object is created.
                If Convert.ToString(SearchUser.EditValue) = "" Then
                    MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    Dim report As New report_po_rekap_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("id_supplier").Value = ""
                    report.Parameters("id_transaksi").Value = ""

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report.Parameters("status").Value = ""

                    ' id_user receives the employee lookup's EditValue, which is the key bound by
                    ' InitLookUpDataPegawai in Load.
                    report.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If

            End If

        ElseIf RadioButton1.Checked = True Then
            ' The detail branch tests filters in a different order, Off, Transaksi, Supplier,
            ' Status, User. It reaches the same report for whichever single radio is checked.
            If RadioOff.Checked = True Then
                ' The unfiltered detail report receives only the four date parameters, just as the
                ' unfiltered summary report does.
                Dim report As New report_po_detail
                Dim printTool As ReportPrintTool

                report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                report.Parameters("temp_awal").Visible = False
                report.Parameters("temp_akhir").Visible = False

                report.Parameters("tgl_awal").Visible = False
                report.Parameters("tgl_akhir").Visible = False

                report.CreateDocument()
                printTool = New ReportPrintTool(report)
                printTool.ShowPreviewDialog()
            ElseIf RadioTransaksi.Checked = True Then
                If Convert.ToString(TextEdit1.EditValue) = "" Then
                    MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    ' Filtered detail reports use report_po_detail_by with the same eight
                    ' parameter names and the same one-filter-filled rule as report_po_rekap_by.
                    Dim report As New report_po_detail_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    report.Parameters("id_supplier").Value = ""
                    report.Parameters("id_transaksi").Value = Convert.ToString(TextEdit1.EditValue)
                    report.Parameters("status").Value = ""
                    report.Parameters("id_user").Value = ""

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If
            ElseIf RadioSupplier.Checked = True Then
                If Convert.ToString(SearchSupplier.EditValue) = "" Then
                    MsgBox("Supplier belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    ' The supplier filter for detail mirrors the summary branch: id_supplier is
                    ' taken from the lookup and the other filters are blanked.
                    Dim report As New report_po_detail_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    report.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)
                    report.Parameters("id_transaksi").Value = ""
                    report.Parameters("status").Value = ""
                    report.Parameters("id_user").Value = ""

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If

            ElseIf RadioStatus.Checked = True Then
                If CbSatus.Text = "" Then
                    MsgBox("Status belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    ' As in the summary branch, the combo's Text is checked but its EditValue is
                    ' sent as status.
                    Dim report As New report_po_detail_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    report.Parameters("id_supplier").Value = ""
                    report.Parameters("id_transaksi").Value = ""
                    report.Parameters("status").Value = Convert.ToString(CbSatus.EditValue)
                    report.Parameters("id_user").Value = ""

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If

            ElseIf RadioUser.Checked = True Then
                If Convert.ToString(SearchUser.EditValue) = "" Then
                    MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")
                    Exit Sub
                Else
                    ' The user filter for detail sends the employee lookup's value as id_user,
                    ' with the other three filters blank.
                    Dim report As New report_po_detail_by
                    Dim printTool As ReportPrintTool

                    report.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")

                    report.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    report.Parameters("id_supplier").Value = ""
                    report.Parameters("id_transaksi").Value = ""
                    report.Parameters("status").Value = ""
                    report.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)

                    report.Parameters("temp_awal").Visible = False
                    report.Parameters("temp_akhir").Visible = False
                    report.Parameters("tgl_awal").Visible = False
                    report.Parameters("tgl_akhir").Visible = False
                    report.Parameters("id_supplier").Visible = False
                    report.Parameters("id_transaksi").Visible = False
                    report.Parameters("status").Visible = False
                    report.Parameters("id_user").Visible = False

                    report.CreateDocument()
                    printTool = New ReportPrintTool(report)
                    printTool.ShowPreviewDialog()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Although named for another control, this handles RadioSupplier and enables only the supplier
    ''' lookup. It does not read Checked, so it runs the same way when RadioSupplier is cleared as
    ''' when it is set.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioSupplier.CheckedChanged
        txttransaksi.Enabled = False
        SearchSupplier.Enabled = True
        Button1.Enabled = False
        CbSatus.Enabled = False
        SearchUser.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the preorder list modally and, only on OK, copies the focused row of GridView4:
    ''' nomor_preorder for display and id_preorder into TextEdit1 for the report.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim dialogList As New form_list_preorder
        If dialogList.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Order matters here. Writing txttransaksi fires txttransaksi_TextChanged, which
            ' empties TextEdit1, so the id must be written after the number or it would be wiped.
            txttransaksi.Text = Convert.ToString(dialogList.GridView4.GetRowCellValue(dialogList.GridView4.FocusedRowHandle, "nomor_preorder"))
            TextEdit1.Text = Convert.ToString(dialogList.GridView4.GetRowCellValue(dialogList.GridView4.FocusedRowHandle, "id_preorder"))
        End If
        ' A form shown with ShowDialog is not disposed when it closes. The grid is read first,
        ' then the dialog is released whether it returned OK or not.
        dialogList.Dispose()
    End Sub

    ''' <summary>
    ''' Any change to the shown number drops the stored id, so only a value picked in the dialog
    ''' is sent to the report.
    ''' </summary>
    Private Sub txttransaksi_TextChanged(sender As Object, e As EventArgs) Handles txttransaksi.TextChanged
        ' This also runs when Button1_Click writes the number, which is why that method sets
        ' TextEdit1 only afterwards.
        TextEdit1.Text = ""
    End Sub

    ''' <summary>
    ''' Only the transaction filter enables txttransaksi and Button1; every other filter handler
    ''' disables both.
    ''' </summary>
    Private Sub RadioTransaksi_CheckedChanged(sender As Object, e As EventArgs) Handles RadioTransaksi.CheckedChanged
        SearchSupplier.Enabled = False
        Button1.Enabled = True
        CbSatus.Enabled = False
        SearchUser.Enabled = False
        txttransaksi.Enabled = True
    End Sub

    ''' <summary>
    ''' Enables only the status combo. Its contents are not reset, so a status picked earlier stays
    ''' and is still sent if this filter is chosen again.
    ''' </summary>
    Private Sub RadioStatus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioStatus.CheckedChanged
        SearchSupplier.Enabled = False
        Button1.Enabled = False
        CbSatus.Enabled = True
        SearchUser.Enabled = False
        txttransaksi.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables only the employee lookup. The supplier, transaction and status inputs keep their
    ''' values but are ignored by btnsimpan_Click while this filter is checked.
    ''' </summary>
    Private Sub RadioUser_CheckedChanged(sender As Object, e As EventArgs) Handles RadioUser.CheckedChanged
        SearchSupplier.Enabled = False
        Button1.Enabled = False
        CbSatus.Enabled = False
        SearchUser.Enabled = True
        txttransaksi.Enabled = False
    End Sub

    ''' <summary>
    ''' With no filter, every filter input is disabled, and btnsimpan_Click uses the plain report
    ''' that takes only the date range.
    ''' </summary>
    Private Sub RadioOff_CheckedChanged(sender As Object, e As EventArgs) Handles RadioOff.CheckedChanged
        SearchSupplier.Enabled = False
        Button1.Enabled = False
        CbSatus.Enabled = False
        SearchUser.Enabled = False
        txttransaksi.Enabled = False
    End Sub
End Class
