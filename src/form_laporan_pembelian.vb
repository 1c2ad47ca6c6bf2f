' Lets the user pick and preview one of the purchase reports built with DevExpress XtraReports.
' The user chooses a summary or detail layout, a date range or all records, and an optional filter
' by user, transaction number or supplier. The Load handler fills the two lookups and sets default
' options, and the radio handlers unlock only the input that belongs to the chosen filter.
' btnsimpan_Click reads three groups of radios to pick one of eight report classes, fills its
' parameters and shows a modal preview. Button1 fetches a transaction number from a list dialog,
' and start_clear is the shared reset for the filter inputs.
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient
''' <summary>
''' State lives in the controls themselves. btnsimpan_Click reads only the input tied to the checked
''' filter radio, so a stale value left in a disabled input is ignored.
''' </summary>
Public Class form_laporan_pembelian
    ''' <summary>
    ''' Resets the filter inputs before closing so nothing is left selected; no report is built on
    ''' this path.
    ''' </summary>
    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        Call start_clear()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs once when the form opens and sets the defaults: dated mode, no filter, and empty,
    ''' locked filter inputs.
    ''' </summary>
    Private Sub form_laporan_pembelian_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both pickers start at the current moment, so the default period is today only, from
        ' 00:00:00 to 23:59:59 once btnsimpan_Click formats the bounds.
        Me.DateEdit1.EditValue = Now()
        Me.DateEdit2.EditValue = Now()

        ' The supplier and user lookups are filled from the lists dataMaster returns for these two
        ' keys. Their EditValue later becomes the id_supplier or id_user parameter.
        Call InitLookUpDataSupplier(SearchSupplier, dataMaster("supplier/list"))
        Call InitLookUpDataPegawai(SearchUser, dataMaster("pegawai/list"))
        ' Setting these radios raises their CheckedChanged handlers only if the state actually
        ' changes, which unlocks the date pickers and resets the filter inputs.
        Me.RadioPeriode.Checked = True
        Me.RadioOff.Checked = True
        ' Called directly as well because RadioOff.CheckedChanged is not raised when the radio is
        ' already checked, so the reset would otherwise be skipped.
        Call start_clear()
    End Sub
    ''' <summary>
    ''' Returns the filter area to the no-filter state: the transaction picker button is disabled,
    ''' the three filter values are emptied and both lookups are locked. It runs on load, on cancel
    ''' and whenever RadioOff changes. It leaves the date pickers and the layout radios untouched.
    ''' </summary>
    Sub start_clear()
        Me.Button1.Enabled = False
        Me.txttransaksi.EditValue = ""
        Me.SearchSupplier.EditValue = ""
        Me.SearchUser.EditValue = ""
        ' The lookups stay locked until RadioSupplier or RadioUser unlocks the matching one.
        Me.SearchSupplier.Enabled = False
        Me.SearchUser.Enabled = False
    End Sub

    ''' <summary>
    ''' Picks the report from three radio groups. RadioRekap or RadioDetail selects summary or
    ''' detail classes, RadioPeriode or RadioAll selects a dated or undated class, and RadioOff or a
    ''' filter radio selects the plain class or its _by variant. Each path checks its one filter
    ''' input, sets the parameters, hides them and opens a modal preview. A failed check exits early
    ''' so the form stays open for correction. Every other path, including one where no radio in a
    ''' group matches, reaches Me.Close.
    ''' </summary>
    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        ' Outer split on layout. If neither RadioRekap nor RadioDetail is checked, no report is
        ' shown and the form just closes.
        If RadioRekap.Checked = True Then
            ' Dated branch. When RadioPeriode is not checked, the Else below builds a report only
            ' if RadioAll is checked.
            If RadioPeriode.Checked = True Then
                ' No filter: the plain summary class needs only the date range.
                If Me.RadioOff.Checked = True Then
                    Dim rpt As New report_pembelian_rekap
                    ' The end bound gets 23:59:59 so rows from the whole last day fall inside.
                    ' With both pickers on the same day, the range runs from that day at 00:00:00
                    ' to the same day at 23:59:59. Format returns strings, so the parameters
                    ' receive text rather than DateTime values.
                    rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                    rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                    ' temp_awal and temp_akhir carry the same two days without a time part,
                    ' alongside the time-bounded tgl_ values.
                    rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                    rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                    ' Hidden parameters are not offered in the preview's parameter panel, so the
                    ' report runs with the values set here instead of prompting the user.
                    rpt.Parameters("temp_awal").Visible = False
                    rpt.Parameters("temp_akhir").Visible = False
                    rpt.Parameters("tgl_awal").Visible = False
                    rpt.Parameters("tgl_akhir").Visible = False

                    ' Builds the pages with the parameter values already assigned; the preview
                    ' below then displays that document.
                    rpt.CreateDocument()
                    ' ShowPreviewDialog is modal, so the rest of the handler, including Me.Close,
                    ' waits until the preview window is closed.
                    Dim printTool As New ReportPrintTool(rpt)
                    printTool.ShowPreviewDialog()
                Else
                    ' Filter radios are tested in the order user, transaction, supplier, and the
                    ' first checked one wins. If none is checked, no report is built and the form
                    ' closes.
                    If Me.RadioUser.Checked = True Then
                        ' Convert.ToString turns Nothing into an empty string, so an unset lookup
                        ' and an emptied one both stop here before any report is created.
                        If Convert.ToString(SearchUser.EditValue) = "" Then
                            MsgBox("User belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                            Exit Sub
                        End If
                        ' The _by class receives all three filter ids. Only id_user carries a
                        ' value; id_supplier and id_transaction are set explicitly to empty
                        ' strings.
                        Dim rpt As New report_pembelian_rekap_by
                        rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                        rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                        rpt.Parameters("id_supplier").Value = ""
                        rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                        rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                        rpt.Parameters("temp_awal").Visible = False
                        rpt.Parameters("temp_akhir").Visible = False
                        rpt.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)
                        rpt.Parameters("id_transaksi").Value = ""

                        rpt.Parameters("tgl_awal").Visible = False
                        rpt.Parameters("id_user").Visible = False
                        rpt.Parameters("tgl_akhir").Visible = False
                        rpt.Parameters("id_supplier").Visible = False
                        rpt.Parameters("id_transaksi").Visible = False

                        rpt.CreateDocument()
                        Dim printTool As New ReportPrintTool(rpt)
                        printTool.ShowPreviewDialog()
                    Else
                        ' Transaction filter: the text in txttransaksi, normally put there by the
                        ' Button1 dialog, is passed as id_transaksi.
                        If Me.RadioTransaksi.Checked = True Then
                            If Convert.ToString(txttransaksi.EditValue) = "" Then
                                MsgBox("No Transaksi belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                Exit Sub
                            End If
                            Dim rpt As New report_pembelian_rekap_by
                            rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                            rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                            rpt.Parameters("id_supplier").Value = ""
                            rpt.Parameters("id_user").Value = ""
                            rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                            rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                            rpt.Parameters("temp_awal").Visible = False
                            rpt.Parameters("temp_akhir").Visible = False
                            ' The number is passed exactly as the editor holds it, with no
                            ' trimming or conversion.
                            rpt.Parameters("id_transaksi").Value = Convert.ToString(txttransaksi.EditValue)

                            rpt.Parameters("tgl_awal").Visible = False
                            rpt.Parameters("id_user").Visible = False
                            rpt.Parameters("tgl_akhir").Visible = False
                            rpt.Parameters("id_supplier").Visible = False
                            rpt.Parameters("id_transaksi").Visible = False

                            rpt.CreateDocument()
                            Dim printTool As New ReportPrintTool(rpt)
                            printTool.ShowPreviewDialog()
                        Else
                            ' Supplier filter: the lookup's EditValue becomes id_supplier, with
                            ' id_user and id_transaksi emptied.
                            If Me.RadioSupplier.Checked = True Then
                                If Convert.ToString(SearchSupplier.EditValue) = "" Then
                                    MsgBox("supplier belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                    Exit Sub
                                End If
                                Dim rpt As New report_pembelian_rekap_by
                                rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                                rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                                rpt.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)
                                rpt.Parameters("id_user").Value = ""

                                rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                                rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                                rpt.Parameters("temp_awal").Visible = False
                                rpt.Parameters("temp_akhir").Visible = False
                                rpt.Parameters("id_transaksi").Value = ""

                                rpt.Parameters("tgl_awal").Visible = False
                                rpt.Parameters("id_user").Visible = False
                                rpt.Parameters("tgl_akhir").Visible = False
                                rpt.Parameters("id_supplier").Visible = False
                                rpt.Parameters("id_transaksi").Visible = False

                                rpt.CreateDocument()
                                Dim printTool As New ReportPrintTool(rpt)
                                printTool.ShowPreviewDialog()
                            End If
                        End If
                    End If
                End If
            Else
                ' Undated branch. None of the _all classes receives date parameters, so whatever
                ' the disabled pickers hold has no effect here.
                If Me.RadioAll.Checked = True Then
                    If Me.RadioOff.Checked = True Then
                        ' No filter and no period: the report is built without setting any
                        ' parameter.
                        Dim rpt As New report_pembelian_rekap_all
                        rpt.CreateDocument()
                        Dim printTool As New ReportPrintTool(rpt)
                        printTool.ShowPreviewDialog()
                    Else
                        If Me.RadioTransaksi.Checked = True Then
                            If Convert.ToString(txttransaksi.EditValue) = "" Then
                                MsgBox("No Transaksi belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                Exit Sub
                            End If
                            ' Undated filtered summary. Only the three id parameters are set, with
                            ' the chosen one filled and the other two emptied. The branch order
                            ' here is transaction, user, supplier.
                            Dim rpt As New report_pembelian_rekap_all_by
                            rpt.Parameters("id_supplier").Value = ""
                            rpt.Parameters("id_user").Value = ""
                            rpt.Parameters("id_transaksi").Value = Convert.ToString(txttransaksi.EditValue)
                            rpt.Parameters("id_user").Visible = False
                            rpt.Parameters("id_supplier").Visible = False
                            rpt.Parameters("id_transaksi").Visible = False
                            ' Here the report goes to the print tool without a CreateDocument
                            ' call. Its parameters are already assigned above, before the preview
                            ' opens.
                            Dim printTool As New ReportPrintTool(rpt)
                            printTool.ShowPreviewDialog()
                        Else
                            If Me.RadioUser.Checked = True Then
                                If Convert.ToString(SearchUser.EditValue) = "" Then
                                    MsgBox("User belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                    Exit Sub
                                End If
                                Dim rpt As New report_pembelian_rekap_all_by
                                rpt.Parameters("id_supplier").Value = ""
                                rpt.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)
                                rpt.Parameters("id_transaksi").Value = ""
                                rpt.Parameters("id_user").Visible = False
                                rpt.Parameters("id_supplier").Visible = False
                                rpt.Parameters("id_transaksi").Visible = False
                                Dim printTool As New ReportPrintTool(rpt)
                                printTool.ShowPreviewDialog()
                            Else
                                If Me.RadioSupplier.Checked = True Then
                                    If Convert.ToString(SearchSupplier.EditValue) = "" Then
                                        MsgBox("supplier belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                        Exit Sub
                                    End If
                                    Dim rpt As New report_pembelian_rekap_all_by
                                    rpt.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)
                                    rpt.Parameters("id_user").Value = ""
                                    rpt.Parameters("id_transaksi").Value = ""
                                    rpt.Parameters("id_user").Visible = False
                                    rpt.Parameters("id_supplier").Visible = False
                                    rpt.Parameters("id_transaksi").Visible = False
                                    Dim printTool As New ReportPrintTool(rpt)
                                    printTool.ShowPreviewDialog()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else
            ' Detail layout mirrors the summary tree using the _detail classes, with the same
            ' parameter names, formats, check order and messages.
            If Me.RadioDetail.Checked = True Then
                If RadioPeriode.Checked = True Then
                    If Me.RadioOff.Checked = True Then
                        ' Same bounds as the summary path: the start day at 00:00:00, the end day
                        ' at 23:59:59, plus date-only temp_ copies.
                        Dim rpt As New report_pembelian_detail
                        rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                        rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                        rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                        rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                        rpt.Parameters("temp_awal").Visible = False
                        rpt.Parameters("temp_akhir").Visible = False
                        rpt.Parameters("tgl_awal").Visible = False
                        rpt.Parameters("tgl_akhir").Visible = False
                        rpt.CreateDocument()
                        Dim printTool As New ReportPrintTool(rpt)
                        printTool.ShowPreviewDialog()
                    Else
                        If Me.RadioUser.Checked = True Then
                            If Convert.ToString(SearchUser.EditValue) = "" Then
                                MsgBox("User belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                Exit Sub
                            End If
                            ' Detail _by variant. The date parameters are set before the three
                            ' ids, with id_user filled and the other two emptied, and all of them
                            ' hidden.
                            Dim rpt As New report_pembelian_detail_by
                            rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                            rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                            rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                            rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                            rpt.Parameters("temp_awal").Visible = False
                            rpt.Parameters("temp_akhir").Visible = False
                            rpt.Parameters("id_supplier").Value = ""
                            rpt.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)
                            rpt.Parameters("id_transaksi").Value = ""


                            rpt.Parameters("tgl_awal").Visible = False
                            rpt.Parameters("id_user").Visible = False
                            rpt.Parameters("tgl_akhir").Visible = False
                            rpt.Parameters("id_supplier").Visible = False
                            rpt.Parameters("id_transaksi").Visible = False
                            rpt.CreateDocument()
                            Dim printTool As New ReportPrintTool(rpt)
                            printTool.ShowPreviewDialog()
                        Else
                            If Me.RadioTransaksi.Checked = True Then
                                If Convert.ToString(txttransaksi.EditValue) = "" Then
                                    MsgBox("No Transaksi belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                    Exit Sub
                                End If
                                Dim rpt As New report_pembelian_detail_by
                                rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                                rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                                rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                                rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                                rpt.Parameters("temp_awal").Visible = False
                                rpt.Parameters("temp_akhir").Visible = False
                                rpt.Parameters("id_supplier").Value = ""
                                rpt.Parameters("id_user").Value = ""
                                rpt.Parameters("id_transaksi").Value = Convert.ToString(txttransaksi.EditValue)

                                rpt.Parameters("tgl_awal").Visible = False
                                rpt.Parameters("id_user").Visible = False
                                rpt.Parameters("tgl_akhir").Visible = False
                                rpt.Parameters("id_supplier").Visible = False
                                rpt.Parameters("id_transaksi").Visible = False

                                rpt.CreateDocument()
                                Dim printTool As New ReportPrintTool(rpt)
                                printTool.ShowPreviewDialog()
                            Else
                                If Me.RadioSupplier.Checked = True Then
                                    If Convert.ToString(SearchSupplier.EditValue) = "" Then
                                        MsgBox("supplier belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                        Exit Sub
                                    End If
                                    Dim rpt As New report_pembelian_detail_by
                                    rpt.Parameters("tgl_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd 00:00:00")
                                    rpt.Parameters("tgl_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd 23:59:59")
                                    rpt.Parameters("temp_awal").Value = Format(Convert.ToDateTime(Me.DateEdit1.EditValue), "yyyy-MM-dd")
                                    rpt.Parameters("temp_akhir").Value = Format(Convert.ToDateTime(Me.DateEdit2.EditValue), "yyyy-MM-dd")
                                    rpt.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)
                                    rpt.Parameters("id_user").Value = ""
                                    rpt.Parameters("id_transaksi").Value = ""


                                    rpt.Parameters("temp_awal").Visible = False
                                    rpt.Parameters("temp_akhir").Visible = False
                                    rpt.Parameters("tgl_awal").Visible = False
                                    rpt.Parameters("id_user").Visible = False
                                    rpt.Parameters("tgl_akhir").Visible = False
                                    rpt.Parameters("id_supplier").Visible = False
                                    rpt.Parameters("id_transaksi").Visible = False
                                    rpt.CreateDocument()
                                    Dim printTool As New ReportPrintTool(rpt)
                                    printTool.ShowPreviewDialog()
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Undated detail branch: only the id parameters are used and the date pickers
                    ' are ignored.
                    If Me.RadioAll.Checked = True Then
                        If Me.RadioOff.Checked = True Then
                            ' No filter and no period: the detail report is built without setting
                            ' any parameter.
                            Dim rpt As New report_pembelian_detail_all
                            rpt.CreateDocument()
                            Dim printTool As New ReportPrintTool(rpt)
                            printTool.ShowPreviewDialog()
                        Else
                            If Me.RadioTransaksi.Checked = True Then
                                If Convert.ToString(txttransaksi.EditValue) = "" Then
                                    MsgBox("No Transaksi belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                    Exit Sub
                                End If
                                ' Transaction filter for the undated detail report. The three ids
                                ' are set and hidden before CreateDocument builds the pages.
                                Dim rpt As New report_pembelian_detail_all_by
                                rpt.Parameters("id_supplier").Value = ""
                                rpt.Parameters("id_user").Value = ""
                                rpt.Parameters("id_transaksi").Value = Convert.ToString(txttransaksi.EditValue)

                                rpt.Parameters("id_user").Visible = False
                                rpt.Parameters("id_supplier").Visible = False
                                rpt.Parameters("id_transaksi").Visible = False
                                rpt.CreateDocument()
                                Dim printTool As New ReportPrintTool(rpt)
                                printTool.ShowPreviewDialog()
                            Else
                                If Me.RadioUser.Checked = True Then
                                    If Convert.ToString(SearchUser.EditValue) = "" Then
                                        MsgBox("User belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                        Exit Sub
                                    End If
                                    Dim rpt As New report_pembelian_detail_all_by
                                    rpt.Parameters("id_supplier").Value = ""
                                    rpt.Parameters("id_user").Value = Convert.ToString(SearchUser.EditValue)
                                    rpt.Parameters("id_transaksi").Value = ""

                                    rpt.Parameters("id_user").Visible = False
                                    rpt.Parameters("id_supplier").Visible = False
                                    rpt.Parameters("id_transaksi").Visible = False
                                    rpt.CreateDocument()
                                    Dim printTool As New ReportPrintTool(rpt)
                                    printTool.ShowPreviewDialog()
                                Else
                                    If Me.RadioSupplier.Checked = True Then
                                        If Convert.ToString(SearchSupplier.EditValue) = "" Then
                                            MsgBox("supplier belum dipilih !", MsgBoxStyle.Exclamation, "Informasi")
                                            Exit Sub
                                        End If
                                        Dim rpt As New report_pembelian_detail_all_by
                                        rpt.Parameters("id_supplier").Value = Convert.ToString(SearchSupplier.EditValue)
                                        rpt.Parameters("id_user").Value = ""
                                        rpt.Parameters("id_transaksi").Value = ""

                                        rpt.Parameters("id_user").Visible = False
                                        rpt.Parameters("id_supplier").Visible = False
                                        rpt.Parameters("id_transaksi").Visible = False
                                        rpt.CreateDocument()
                                        Dim printTool As New ReportPrintTool(rpt)
                                        printTool.ShowPreviewDialog()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached by every path that did not exit on a failed check, and only after the modal
        ' preview has closed, so a successful preview also closes this form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Transaction filter chosen: the picker button is enabled and both lookups are locked. The
    ''' number is cleared, so a value from an earlier pick must be chosen again through Button1.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioTransaksi.CheckedChanged
        Me.Button1.Enabled = True
        Me.SearchSupplier.Enabled = False
        Me.SearchUser.Enabled = False
        Me.txttransaksi.EditValue = ""
    End Sub

    ''' <summary>
    ''' Supplier filter chosen: only the supplier lookup is editable. The transaction number is
    ''' cleared, but the user lookup keeps its value while locked, and btnsimpan_Click ignores that
    ''' value on this path.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioSupplier.CheckedChanged
        Me.Button1.Enabled = False
        Me.SearchSupplier.Enabled = True
        Me.txttransaksi.EditValue = ""
        Me.SearchUser.Enabled = False
    End Sub

    ''' <summary>
    ''' User filter chosen: only the user lookup is editable. The transaction number is cleared and
    ''' the supplier lookup keeps any value while locked.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioUser.CheckedChanged
        Me.Button1.Enabled = False
        Me.txttransaksi.EditValue = ""
        Me.SearchSupplier.Enabled = False
        Me.SearchUser.Enabled = True
    End Sub

    ''' <summary>
    ''' Dated mode needs both pickers, because their values feed the tgl_ and temp_ parameters.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioPeriode.CheckedChanged
        Me.DateEdit1.Enabled = True
        Me.DateEdit2.Enabled = True
    End Sub

    ''' <summary>
    ''' Undated mode locks the pickers because the _all classes receive no dates. The values they
    ''' hold are kept for a later switch back to a period.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioAll.CheckedChanged
        Me.DateEdit1.Enabled = False
        Me.DateEdit2.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change of the no-filter option runs the full reset, emptying all three filter inputs and
    ''' locking the lookups and the picker button.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioOff.CheckedChanged
        Call start_clear()
    End Sub

    ''' <summary>
    ''' Fills the transaction number from a modal form_list_pembelian dialog.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim form As New form_list_pembelian
        ' Only an OK result copies a value; any other result leaves txttransaksi as it was.
        If form.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Reads the nomor_faktur cell of the focused GridView4 row after the dialog has closed
            ' but before it is disposed. A Nothing or DBNull cell becomes an empty string, which
            ' btnsimpan_Click then rejects.
            Me.txttransaksi.EditValue = Convert.ToString(form.GridView4.GetRowCellValue(form.GridView4.FocusedRowHandle, "nomor_faktur"))
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' its grid value has been read.
        form.Dispose()
    End Sub
End Class
