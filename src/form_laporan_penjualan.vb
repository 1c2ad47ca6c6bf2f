''' <summary>
''' Lets the user choose a sales report and opens it in a modal XtraReports preview. The choice has
''' three levels: report kind (Rekap, Detail, Laba Jual or Rugi), scope (a date period or all data),
''' and filter (transaction, customer, user, payment status, or Off). The CheckedChanged handlers
''' keep the inputs consistent. Most of them call start_clear, which blanks and disables every
''' filter input and, unless Rugi is chosen, re-enables the scope and filter radios; each filter
''' radio then enables only its own input. btnsimpan_Click reads that shared control state when
''' clicked, checks the chosen filter, and passes dates, ids or status to the report as hidden
''' parameters.
''' </summary>
Public Class form_laporan_penjualan
    Private Sub form_laporan_penjualan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both date editors start at today, so a period report run without changes covers today
        ' from 00:00:00 to 23:59:59.
        DateEdit1.EditValue = Now
        DateEdit2.EditValue = Now
        DateTimePicker1.Text = ""
        ' Checking these two radios raises their CheckedChanged handlers during load:
        ' Radiopelanggan's enables the customer lookup, and RadioOff's runs start_clear.
        Radiopelanggan.Checked = True
        RadioOff.Checked = True
        ' The customer and employee lookups are filled from the customer/list and pegawai/list
        ' sources. Their values are blanked afterwards so that no row is preselected.
        Call InitLookUpDataCustomer(SearchLookUpEditpelanggan, dataMaster("customer/list"))
        Call InitLookUpDataPegawai(SearchLookUpEditUser, dataMaster("pegawai/list"))
        SearchLookUpEditpelanggan.EditValue = ""
        SearchLookUpEditUser.EditValue = ""
        ' Runs after the radio assignments above, so the customer lookup enabled by
        ' Radiopelanggan's handler is disabled again. Button1 stays off until RadioTransaki is
        ' toggled.
        Call start_clear()
        Call load_combobox_status()
    End Sub
    ''' <summary>
    ''' Fills the payment status choices. btnsimpan_Click compares ComboBoxStatus.Text with these
    ''' exact strings, mapping Lunas to "1" and Belum Lunas to "0", so renaming an item means
    ''' changing those comparisons too. Clearing first keeps repeated calls from adding duplicate
    ''' entries.
    ''' </summary>
    Sub load_combobox_status()
        ComboBoxStatus.Items.Clear()
        ComboBoxStatus.Items.Add("Lunas")
        ComboBoxStatus.Items.Add("Belum Lunas")
    End Sub
    Sub radiobtndisable()
        Radiopelanggan.Enabled = False
        RadioTransaki.Enabled = False
        RadioUser.Enabled = False
        RadioStatus.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the filter inputs to a blank, disabled state: Button1, the transaction text, both
    ''' lookups and the status box. It is called from load, from the report-kind and RadioOff
    ''' handlers, and on cancel and close. It does not change which filter radio is checked, so that
    ''' radio's input stays disabled until a filter radio changes state again.
    ''' </summary>
    Sub start_clear()
        Button1.Enabled = False
        txttransaksi.Text = ""
        SearchLookUpEditpelanggan.Enabled = False
        SearchLookUpEditpelanggan.EditValue = ""
        ComboBoxStatus.Enabled = False
        SearchLookUpEditUser.Enabled = False
        SearchLookUpEditUser.EditValue = ""
        ' With Rugi chosen, the scope and filter radios must stay as RadioButton11_CheckedChanged
        ' left them (disabled). Otherwise they are re-enabled, the month picker is turned off, and
        ' the scope falls back to Periode.
        If RadioRugi.Checked <> True Then
            DateTimePicker1.Enabled = False
            RadioUser.Enabled = True
            RadioStatus.Enabled = True
            RadioPeriode.Enabled = True
            ' Checking RadioPeriode raises its handler only if the state actually changes. The
            ' explicit enables of the date editors below cover the case where it was already
            ' checked and no event fires.
            RadioPeriode.Checked = True
            DateEdit1.Enabled = True
            DateEdit2.Enabled = True
            RadioAll.Enabled = True
            RadioTransaki.Enabled = True
            Radiopelanggan.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Does not test RadioPeriode.Checked, so it also runs when the radio is cleared. The date
    ''' editors are turned off only by the RadioAll and RadioRugi handlers.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioPeriode.CheckedChanged
        DateEdit1.Enabled = True
        DateEdit2.Enabled = True
    End Sub

    ''' <summary>
    ''' Transaction filter. This is the only handler that enables Button1, which opens the
    ''' transaction picker. It blanks the customer, user and status inputs so they go to the _by
    ''' reports as empty strings, but leaves txttransaksi as it is. It does not test
    ''' RadioTransaki.Checked, so the same steps also run when the radio is cleared.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioTransaki.CheckedChanged
        ' Under Laba Jual, User and Status must stay locked, because no Laba Jual report takes a
        ' user or status value.
        If radiolabajual.Checked = True Then
            RadioUser.Enabled = False
            RadioStatus.Enabled = False
        End If

        Button1.Enabled = True
        SearchLookUpEditpelanggan.Enabled = False
        ComboBoxStatus.Enabled = False
        SearchLookUpEditUser.Enabled = False
        SearchLookUpEditpelanggan.EditValue = ""
        SearchLookUpEditUser.EditValue = ""
        ComboBoxStatus.Text = ""
    End Sub

    ''' <summary>
    ''' User filter. Enables only the employee lookup and blanks both transaction fields, the
    ''' customer and the status, so a _by report receives only id_user. The employee lookup keeps
    ''' any earlier selection.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioUser.CheckedChanged
        SearchLookUpEditpelanggan.EditValue = ""
        Button1.Enabled = False
        SearchLookUpEditpelanggan.Enabled = False
        ComboBoxStatus.Enabled = False
        SearchLookUpEditUser.Enabled = True
        txttransaksi.Text = ""
        TextEdit1.Text = ""
        ComboBoxStatus.Text = ""


    End Sub

    ''' <summary>
    ''' All-data scope. The date editors are disabled because the "all" reports are given no date
    ''' parameters. The filter radios are re-enabled except under Laba Jual. It does not test
    ''' RadioAll.Checked, so the same steps also run when the radio is cleared.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAll.CheckedChanged
        DateEdit1.Enabled = False
        DateEdit2.Enabled = False
        If radiolabajual.Checked <> True Then
            Radiopelanggan.Enabled = True
            RadioTransaki.Enabled = True
            RadioUser.Enabled = True
            RadioStatus.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' No filter. start_clear blanks and disables every filter input and re-enables User and
    ''' Status. Under Laba Jual, those two are then locked again.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioOff.CheckedChanged
        Call start_clear()
        If radiolabajual.Checked = True Then
            RadioUser.Enabled = False
            RadioStatus.Enabled = False
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs)
        Button1.Enabled = False
        SearchLookUpEditpelanggan.Enabled = False
        ComboBoxStatus.Enabled = False
        SearchLookUpEditUser.Enabled = False
    End Sub

    ''' <summary>
    ''' Status filter. Enables only the status combo and blanks every other input. The combo text is
    ''' cleared as well, so a status must be picked again before btnsimpan_Click accepts it.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioStatus.CheckedChanged
        Button1.Enabled = False
        SearchLookUpEditpelanggan.Enabled = False
        ComboBoxStatus.Enabled = True
        SearchLookUpEditUser.Enabled = False
        txttransaksi.Text = ""
        TextEdit1.Text = ""
        SearchLookUpEditUser.EditValue = ""
        SearchLookUpEditpelanggan.EditValue = ""
        ComboBoxStatus.Text = ""
    End Sub
    ''' <summary>
    ''' start_clear runs here and again from FormClosing when Close raises it. Both calls only
    ''' change control state.
    ''' </summary>
    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Call start_clear()
        Close()
    End Sub

    ''' <summary>
    ''' Customer filter. Enables only the customer lookup and blanks the transaction fields, the
    ''' user and the status. The customer lookup keeps any earlier selection.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles Radiopelanggan.CheckedChanged
        If radiolabajual.Checked = True Then
            RadioUser.Enabled = False
            RadioStatus.Enabled = False
        End If

        Button1.Enabled = False
        SearchLookUpEditpelanggan.Enabled = True
        ComboBoxStatus.Enabled = False
        SearchLookUpEditUser.Enabled = False
        txttransaksi.Text = ""
        TextEdit1.Text = ""
        SearchLookUpEditUser.EditValue = ""
        ComboBoxStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Builds and previews one report chosen in three steps: report kind, then scope (Periode or
    ''' All), then filter (Status, Off, or any other filter, which all share one _by report). The
    ''' chosen filter's input is checked first, and an empty one stops with a message. If no
    ''' report-kind radio is checked, or, outside Rugi, neither scope radio is, the click does
    ''' nothing. Every report's parameters are hidden, it is built with CreateDocument, and it is
    ''' shown modally.
    ''' </summary>
    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        If RadioRekap.Checked = True Then 'rekap
            If RadioPeriode.Checked = True Then 'periode
                If RadioTransaki.Checked = True Then 'no.transaksi
                    ' This check reads txttransaksi, while the id_transaksi sent to the _by
                    ' reports further down is read from TextEdit1.
                    If txttransaksi.Text = "" Then
                        ' Return exits before any report object is created.
                        MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return
                    End If

                End If

                ' The checks run in a fixed order (transaction, customer, user, status), and the
                ' first empty input stops the click. Convert.ToString turns a Nothing EditValue
                ' into an empty string, so an unset lookup counts as empty.
                If Radiopelanggan.Checked = True Then
                    If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                        MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If
                If RadioUser.Checked = True Then
                    If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                        MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return
                    End If
                End If

                ' Status is handled before the Off/_by choice and returns after its preview, so it
                ' never reaches the _by report below.
                If RadioStatus.Checked = True Then
                    If ComboBoxStatus.Text = "" Then
                        MsgBox("Status Pembayaran belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                    Dim report_penjualan_rekap_status As New report_penjualan_rekap_status() 'rekap status

                    ' Both ends cover whole days: the start day is written with 00:00:00 and the
                    ' end day with 23:59:59. When both editors show the same day, the report spans
                    ' that entire day.
                    report_penjualan_rekap_status.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_rekap_status.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    ' temp_awal and temp_akhir carry the same two days as yyyy-MM-dd text without
                    ' a time.
                    report_penjualan_rekap_status.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_rekap_status.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")

                    ' Here any text other than Lunas maps to "0". The other status branches set
                    ' "0" only for the exact text Belum Lunas.
                    If ComboBoxStatus.Text = "Lunas" Then
                        report_penjualan_rekap_status.Parameters("status").Value = "1"
                    Else
                        report_penjualan_rekap_status.Parameters("status").Value = "0"
                    End If

                    ' Hidden parameters keep the preview from prompting for values already set
                    ' above.
                    report_penjualan_rekap_status.Parameters("temp_awal").Visible = False
                    report_penjualan_rekap_status.Parameters("temp_akhir").Visible = False
                    report_penjualan_rekap_status.Parameters("status").Visible = False
                    report_penjualan_rekap_status.Parameters("tgl_awal").Visible = False
                    report_penjualan_rekap_status.Parameters("tgl_akhir").Visible = False
                    ' CreateDocument builds the pages before the preview opens. ShowPreviewDialog
                    ' blocks until the user closes the preview.
                    report_penjualan_rekap_status.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap_status)
                    reportPrintTool.ShowPreviewDialog()
                    Return

                End If

                ' Off gives the unfiltered period report. Every other filter (transaction,
                ' customer or user) goes to the shared _by report.
                If RadioOff.Checked = True Then
                    Dim report_penjualan_rekap As New report_penjualan_rekap()

                    report_penjualan_rekap.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_rekap.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_penjualan_rekap.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_rekap.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report_penjualan_rekap.Parameters("temp_awal").Visible = False
                    report_penjualan_rekap.Parameters("temp_akhir").Visible = False
                    report_penjualan_rekap.Parameters("tgl_awal").Visible = False
                    report_penjualan_rekap.Parameters("tgl_akhir").Visible = False
                    report_penjualan_rekap.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap)
                    reportPrintTool.ShowPreviewDialog()

                Else
                    Dim report_penjualan_rekap_by As New report_penjualan_rekap_by() 'rekap by no.trans,pel,user

                    report_penjualan_rekap_by.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_rekap_by.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    ' All three ids are always set. Inputs of filters not chosen were blanked when
                    ' the current filter radio was selected, so they arrive as empty strings next
                    ' to the one filled id.
                    report_penjualan_rekap_by.Parameters("id_transaksi").Value = Convert.ToString(TextEdit1.EditValue)
                    report_penjualan_rekap_by.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_rekap_by.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report_penjualan_rekap_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)
                    report_penjualan_rekap_by.Parameters("id_user").Value = Convert.ToString(SearchLookUpEditUser.EditValue)
                    report_penjualan_rekap_by.Parameters("temp_awal").Visible = False
                    report_penjualan_rekap_by.Parameters("temp_akhir").Visible = False
                    report_penjualan_rekap_by.Parameters("tgl_awal").Visible = False
                    report_penjualan_rekap_by.Parameters("tgl_akhir").Visible = False
                    report_penjualan_rekap_by.Parameters("id_user").Visible = False
                    report_penjualan_rekap_by.Parameters("id_customer").Visible = False
                    report_penjualan_rekap_by.Parameters("id_transaksi").Visible = False
                    report_penjualan_rekap_by.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap_by)
                    reportPrintTool.ShowPreviewDialog()
                End If

            Else
                ' The All scope repeats the period checks but passes no date parameters, so these
                ' reports are not limited to a period.
                If RadioAll.Checked = True Then 'all
                    If RadioTransaki.Checked = True Then
                        If txttransaksi.Text = "" Then
                            MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If

                    If Radiopelanggan.Checked = True Then
                        If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                            MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If
                    If RadioUser.Checked = True Then
                        If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                            MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If


                    If RadioStatus.Checked = True Then
                        If ComboBoxStatus.Text = "" Then
                            MsgBox("Status Pembayaran belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                        Dim report_penjualan_rekap_status_all As New report_penjualan_rekap_status_all() 'rekap status

                        ' Only the two combo items set status here. Any other text leaves the
                        ' parameter as the report class defines it.
                        If ComboBoxStatus.Text = "Lunas" Then
                            report_penjualan_rekap_status_all.Parameters("status").Value = "1"
                        ElseIf ComboBoxStatus.Text = "Belum Lunas" Then
                            report_penjualan_rekap_status_all.Parameters("status").Value = "0"
                        End If
                        report_penjualan_rekap_status_all.Parameters("status").Visible = False
                        report_penjualan_rekap_status_all.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap_status_all)
                        reportPrintTool.ShowPreviewDialog()
                        Return
                    End If

                    If RadioOff.Checked = True Then
                        Dim report_penjualan_rekap_all As New report_penjualan_rekap_all()

                        ' The unfiltered all-data report gets no parameters at all before its
                        ' document is built.
                        report_penjualan_rekap_all.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap_all)
                        reportPrintTool.ShowPreviewDialog()
                    Else
                        Dim report_penjualan_rekap_all_by As New report_penjualan_rekap_all_by() 'rekap by no.trans,pel,user

                        ' Same three ids as the period _by report, without any dates.
                        report_penjualan_rekap_all_by.Parameters("id_transaksi").Value = Convert.ToString(TextEdit1.EditValue)
                        report_penjualan_rekap_all_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)
                        report_penjualan_rekap_all_by.Parameters("id_user").Value = Convert.ToString(SearchLookUpEditUser.EditValue)
                        report_penjualan_rekap_all_by.Parameters("id_user").Visible = False
                        report_penjualan_rekap_all_by.Parameters("id_customer").Visible = False
                        report_penjualan_rekap_all_by.Parameters("id_transaksi").Visible = False
                        report_penjualan_rekap_all_by.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_rekap_all_by)
                        reportPrintTool.ShowPreviewDialog()
                    End If

                End If

            End If
        ElseIf RadioDetail.Checked = True Then 'detail
            ' Detail mirrors the Rekap branch step for step, with the detail report classes in
            ' place of the rekap ones.
            If RadioPeriode.Checked = True Then 'periode
                If RadioTransaki.Checked = True Then 'no.transaksi
                    If txttransaksi.Text = "" Then
                        MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If

                End If

                If Radiopelanggan.Checked = True Then
                    If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                        MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If
                If RadioUser.Checked = True Then
                    If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                        MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If

                ' As in Rekap, Status previews and returns before the Off/_by choice below.
                If RadioStatus.Checked = True Then
                    If ComboBoxStatus.Text = "" Then
                        MsgBox("Status Pembayaran belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                    Dim report_penjualan_detail_status As New report_penjualan_detail_status()

                    report_penjualan_detail_status.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_detail_status.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_penjualan_detail_status.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_detail_status.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    ' Only the exact combo items set status; other text leaves the parameter as
                    ' the report defines it.
                    If ComboBoxStatus.Text = "Lunas" Then
                        report_penjualan_detail_status.Parameters("status").Value = "1"
                    ElseIf ComboBoxStatus.Text = "Belum Lunas" Then
                        report_penjualan_detail_status.Parameters("status").Value = "0"
                    End If

                    report_penjualan_detail_status.Parameters("temp_awal").Visible = False
                    report_penjualan_detail_status.Parameters("temp_akhir").Visible = False
                    report_penjualan_detail_status.Parameters("status").Visible = False
                    report_penjualan_detail_status.Parameters("tgl_awal").Visible = False
                    report_penjualan_detail_status.Parameters("tgl_akhir").Visible = False
                    report_penjualan_detail_status.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail_status)
                    reportPrintTool.ShowPreviewDialog()
                    Return

                End If

                ' Off gives the unfiltered detail report for the chosen days.
                If RadioOff.Checked = True Then
                    Dim report_penjualan_detail As New report_penjualan_detail()

                    report_penjualan_detail.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_detail.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_penjualan_detail.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_detail.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report_penjualan_detail.Parameters("tgl_awal").Visible = False
                    report_penjualan_detail.Parameters("tgl_akhir").Visible = False
                    report_penjualan_detail.Parameters("temp_awal").Visible = False
                    report_penjualan_detail.Parameters("temp_akhir").Visible = False
                    report_penjualan_detail.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail)
                    reportPrintTool.ShowPreviewDialog()


                Else
                    Dim report_penjualan_detail_by As New report_penjualan_detail_by()

                    report_penjualan_detail_by.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_penjualan_detail_by.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_penjualan_detail_by.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_penjualan_detail_by.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    ' The transaction id is read as TextEdit1.Text here, whereas the Rekap
                    ' branches use Convert.ToString(TextEdit1.EditValue).
                    report_penjualan_detail_by.Parameters("id_transaksi").Value = TextEdit1.Text
                    report_penjualan_detail_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)
                    report_penjualan_detail_by.Parameters("id_user").Value = Convert.ToString(SearchLookUpEditUser.EditValue)
                    report_penjualan_detail_by.Parameters("temp_awal").Visible = False
                    report_penjualan_detail_by.Parameters("temp_akhir").Visible = False
                    report_penjualan_detail_by.Parameters("tgl_awal").Visible = False
                    report_penjualan_detail_by.Parameters("tgl_akhir").Visible = False
                    report_penjualan_detail_by.Parameters("id_user").Visible = False
                    report_penjualan_detail_by.Parameters("id_customer").Visible = False
                    report_penjualan_detail_by.Parameters("id_transaksi").Visible = False
                    report_penjualan_detail_by.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail_by)
                    reportPrintTool.ShowPreviewDialog()
                End If

            Else 'kalo all detail
                ' The All scope of Detail uses no dates, as in the Rekap All branch.
                If RadioAll.Checked = True Then 'all
                    If RadioTransaki.Checked = True Then
                        If txttransaksi.Text = "" Then
                            MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If

                    If Radiopelanggan.Checked = True Then
                        If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                            MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If
                    If RadioUser.Checked = True Then
                        If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                            MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                    End If


                    If RadioStatus.Checked = True Then
                        If ComboBoxStatus.Text = "" Then
                            MsgBox("Status Pembayaran belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                            Return

                        End If
                        Dim report_penjualan_detail_status_all As New report_penjualan_detail_status_all()

                        ' Same mapping as the period Detail branch: Lunas gives "1", Belum Lunas
                        ' gives "0", and other text leaves the parameter untouched.
                        If ComboBoxStatus.Text = "Lunas" Then
                            report_penjualan_detail_status_all.Parameters("status").Value = "1"
                        ElseIf ComboBoxStatus.Text = "Belum Lunas" Then
                            report_penjualan_detail_status_all.Parameters("status").Value = "0"
                        End If
                        report_penjualan_detail_status_all.Parameters("status").Visible = False
                        report_penjualan_detail_status_all.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail_status_all)
                        reportPrintTool.ShowPreviewDialog()
                        Return
                    End If

                    If RadioOff.Checked = True Then
                        Dim report_penjualan_detail_all As New report_penjualan_detail_all()

                        report_penjualan_detail_all.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail_all)
                        reportPrintTool.ShowPreviewDialog()
                    Else

                        Dim report_penjualan_detail_all_by As New report_penjualan_detail_all_by()

                        ' Transaction, customer and user ids are all passed, as empty strings for
                        ' filters not chosen.
                        report_penjualan_detail_all_by.Parameters("id_transaksi").Value = TextEdit1.Text
                        report_penjualan_detail_all_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)
                        report_penjualan_detail_all_by.Parameters("id_user").Value = Convert.ToString(SearchLookUpEditUser.EditValue)
                        report_penjualan_detail_all_by.Parameters("id_user").Visible = False
                        report_penjualan_detail_all_by.Parameters("id_customer").Visible = False
                        report_penjualan_detail_all_by.Parameters("id_transaksi").Visible = False
                        report_penjualan_detail_all_by.CreateDocument()
                        Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_penjualan_detail_all_by)
                        reportPrintTool.ShowPreviewDialog()
                    End If

                End If

            End If

        ElseIf radiolabajual.Checked = True Then
            ' No status check is needed here, because RadioStatus is disabled under Laba Jual and
            ' the reports below take no status. The user check stays in place, although the
            ' RadioUser lock makes it unreachable through the handlers.
            If RadioPeriode.Checked = True Then 'periode
                If RadioTransaki.Checked = True Then 'no.transaksi
                    If txttransaksi.Text = "" Then
                        MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If
                If Radiopelanggan.Checked = True Then
                    If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                        MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If
                If RadioUser.Checked = True Then
                    If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                        MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return


                    End If
                End If
                ' Off gives the unfiltered gross-profit report for the chosen days.
                If RadioOff.Checked = True Then
                    Dim report_laba_kotor_rekap As New report_laba_kotor_rekap()

                    report_laba_kotor_rekap.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_laba_kotor_rekap.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_laba_kotor_rekap.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_laba_kotor_rekap.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report_laba_kotor_rekap.Parameters("temp_awal").Visible = False
                    report_laba_kotor_rekap.Parameters("temp_akhir").Visible = False
                    report_laba_kotor_rekap.Parameters("tgl_awal").Visible = False
                    report_laba_kotor_rekap.Parameters("tgl_akhir").Visible = False
                    report_laba_kotor_rekap.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_laba_kotor_rekap)
                    reportPrintTool.ShowPreviewDialog()

                Else
                    ' Only the transaction and customer ids are passed; no user id is set on this
                    ' report.
                    Dim report_laba_kotor_rekap_by As New report_laba_kotor_rekap_by()

                    report_laba_kotor_rekap_by.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    report_laba_kotor_rekap_by.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    report_laba_kotor_rekap_by.Parameters("temp_awal").Value = Format(Convert.ToDateTime(DateEdit1.EditValue), "yyyy-MM-dd")
                    report_laba_kotor_rekap_by.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(DateEdit2.EditValue), "yyyy-MM-dd")
                    report_laba_kotor_rekap_by.Parameters("id_transaksi").Value = TextEdit1.Text
                    report_laba_kotor_rekap_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)
                    report_laba_kotor_rekap_by.Parameters("temp_awal").Visible = False
                    report_laba_kotor_rekap_by.Parameters("temp_akhir").Visible = False
                    report_laba_kotor_rekap_by.Parameters("id_customer").Visible = False
                    report_laba_kotor_rekap_by.Parameters("id_transaksi").Visible = False
                    report_laba_kotor_rekap_by.Parameters("tgl_awal").Visible = False
                    report_laba_kotor_rekap_by.Parameters("tgl_akhir").Visible = False
                    report_laba_kotor_rekap_by.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_laba_kotor_rekap_by)
                    reportPrintTool.ShowPreviewDialog()
                End If
            ElseIf RadioAll.Checked = True Then
                ' Same checks as the period Laba Jual branch, but no dates are passed to the
                ' reports below.
                If RadioTransaki.Checked = True Then
                    If txttransaksi.Text = "" Then
                        MsgBox("Transaksi belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If

                If Radiopelanggan.Checked = True Then
                    If Convert.ToString(SearchLookUpEditpelanggan.EditValue) = "" Then
                        MsgBox("Pelanggan belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If
                If RadioUser.Checked = True Then
                    If Convert.ToString(SearchLookUpEditUser.EditValue) = "" Then
                        MsgBox("User belum dipilih.", MsgBoxStyle.Exclamation, "Informasi")

                        Return

                    End If
                End If

                If RadioOff.Checked = True Then
                    Dim report_laba_kotor_all As New report_laba_kotor_all()


                    report_laba_kotor_all.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_laba_kotor_all)
                    reportPrintTool.ShowPreviewDialog()
                Else
                    Dim report_laba_kotor_all_by As New report_laba_kotor_all_by()

                    ' As in the period branch, only the transaction and customer ids are set.
                    report_laba_kotor_all_by.Parameters("id_transaksi").Value = TextEdit1.Text
                    report_laba_kotor_all_by.Parameters("id_customer").Value = Convert.ToString(SearchLookUpEditpelanggan.EditValue)

                    report_laba_kotor_all_by.Parameters("id_customer").Visible = False
                    report_laba_kotor_all_by.Parameters("id_transaksi").Visible = False
                    report_laba_kotor_all_by.CreateDocument()
                    Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_laba_kotor_all_by)
                    reportPrintTool.ShowPreviewDialog()
                End If

            End If
        ElseIf RadioRugi.Checked = True Then
            ' Profit and loss reads only DateTimePicker1. bulan gets its month number (1 to 12)
            ' and tahun its four-digit year. No scope or filter is read and nothing is validated.
            Dim report_laba_rugi As New report_laba_rugi()

            report_laba_rugi.Parameters("bulan").Value = DateTimePicker1.Value.Month
            report_laba_rugi.Parameters("tahun").Value = DateTimePicker1.Value.Year


            report_laba_rugi.Parameters("bulan").Visible = False
            report_laba_rugi.Parameters("tahun").Visible = False
            report_laba_rugi.CreateDocument()
            Dim reportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(report_laba_rugi)
            reportPrintTool.ShowPreviewDialog()
        End If
    End Sub

    ''' <summary>
    ''' Switching the report kind resets the filter inputs and, unless Rugi is checked, re-enables
    ''' the scope and filter radios.
    ''' </summary>
    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioRekap.CheckedChanged
        Call start_clear()
    End Sub

    ''' <summary>
    ''' Rugi uses only the month picker, so the date editors and the scope and filter radios are
    ''' disabled first. It does not test RadioRugi.Checked, so it also runs when Rugi is cleared. In
    ''' that case start_clear sees Rugi unchecked, re-enables what was just disabled, and turns the
    ''' month picker off again.
    ''' </summary>
    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioRugi.CheckedChanged
        DateTimePicker1.Enabled = True
        DateEdit1.Enabled = False
        DateEdit2.Enabled = False
        RadioPeriode.Enabled = False
        RadioAll.Enabled = False
        RadioUser.Enabled = False
        RadioStatus.Enabled = False
        RadioTransaki.Enabled = False
        Radiopelanggan.Enabled = False
        ' Must come after the disables above: when Rugi is checked, start_clear leaves them in
        ' place; when Rugi is being cleared, start_clear's re-enabling wins.
        Call start_clear()
    End Sub

    ''' <summary>
    ''' Same reset as for Rekap, now for the Detail report kind.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioDetail.CheckedChanged
        Call start_clear()
    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As Object, e As EventArgs) Handles radiolabajual.CheckedChanged
        ' Laba Jual has no User or Status filter, so one chosen before falls back to Off.
        If RadioUser.Checked Or RadioStatus.Checked Then RadioOff.Checked = True
        ' start_clear re-enables User and Status, so the two lines after it must follow it to lock
        ' them again.
        Call start_clear()
        RadioStatus.Enabled = False
        RadioUser.Enabled = False
    End Sub


    ''' <summary>
    ''' Reachable only after RadioTransaki's handler has enabled the button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frmTransaksi As New Form_in_transaksi
        ' Opens the transaction picker modally in mode "laporan".
        frmTransaksi.mode = "laporan"
        frmTransaksi.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' the picker returns.
        frmTransaksi.Dispose()
    End Sub

    ''' <summary>
    ''' Resets the filter inputs whenever the form closes, including after btnbatal_Click has
    ''' already done so.
    ''' </summary>
    Private Sub form_laporan_penjualan_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call start_clear()
    End Sub
End Class
