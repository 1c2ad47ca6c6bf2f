' Payment dialog for one sale. The caller passes the cart table to the constructor and may set
' id_customer before the form loads. Picking a method in ComboBoxEdit1 enables the matching
' fields; for Deposit and Poin it also fetches the customer's balance from customer/list and fills
' Txtbayar. Every change to Txtbayar recomputes change and unpaid balance against txtTotalBayar.
' btnsimpan checks the inputs, builds a form-encoded body in pdata, posts it to penjualan/input,
' stores the returned token and, on success, previews the nota receipt and closes.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public Class FormBayar

    Dim kembalian As String
    ''' <summary>
    ''' An empty string means a non-member customer; this blocks Deposit, Poin, the due-date limit
    ''' and unpaid balances. It is read in Load, so it must be set before the form is shown.
    ''' </summary>
    Friend id_customer As String
    ''' <summary>
    ''' Holds the cart rows. The constructor replaces it with the caller's table, and btnsimpan
    ''' serializes it as list_produk.
    ''' </summary>
    Dim tb_temp As New DataTable
    ''' <summary>
    ''' Request body for penjualan/input, rebuilt from scratch on each save attempt.
    ''' </summary>
    Dim pdata As String = ""
    ''' <summary>
    ''' Amount paid, taken from Txtbayar and stored as text; it is passed to Temp_bank for card
    ''' payments.
    ''' </summary>
    Dim nominal_bank As String = ""
    Dim jenis As String = ""

    Private Sub btnbatal_Click(sender As Object, e As EventArgs) Handles btnbatal.Click
        ' tb_temp refers to the caller's table, so cancelling also empties the caller's cart.
        tb_temp.Clear()
        Me.Close()
    End Sub

    Public Sub New(ByVal dtPass As DataTable)
        ' This call is required by the designer.
        InitializeComponent()
        ' Stores the reference, not a copy, so rows the caller changes stay visible here and the
        ' other way round.
        tb_temp = dtPass
        ' Add any initialization after the InitializeComponent() call. 
    End Sub

    Private Sub FormBayar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtsisabayar.Text = "0"
        txtjatuhtempo.Text = "0"
        Txtbayar.Text = "0"
        txtkartu.Text = ""
        TextPoin.Text = ""
        Textdeposit.Text = ""
        txtbank.Text = ""
        TextEdit1.Text = "0"
        ' Non-members cannot get credit, so their due-date field stays locked.
        If id_customer = "" Then
            txtjatuhtempo.Enabled = False
        End If
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        ' Cleared first so that moving from a card method to any other method stops card data
        ' being sent on save.
        jenis = ""
        If Convert.ToString(ComboBoxEdit1.EditValue) = "Cash" Then
            txtbank.Enabled = False
            txtkartu.Enabled = False
            Textdeposit.Enabled = False
            TextPoin.Enabled = False
            Textdeposit.Text = "0"
            TextPoin.Text = "0"
            txtkartu.Text = ""
            txtbank.Text = ""
            ' Payment restarts at 0 with the full total still unpaid; the operator then types the
            ' amount received.
            Txtbayar.EditValue = 0
            txtsisabayar.EditValue = txtTotalBayar.EditValue
            Txtbayar.Enabled = True
        ElseIf Convert.ToString(ComboBoxEdit1.EditValue) = "Deposit" Then
            If id_customer = "" Then
                MsgBox("Customer belum terdaftar sebagai member.", vbExclamation + vbOKOnly, "Informasi")
                ' Falls back to Cash so a non-member cannot keep the Deposit method.
                ComboBoxEdit1.EditValue = "Cash"
                txtbank.Enabled = False
                txtkartu.Enabled = False
                TextPoin.Text = "0"
                Textdeposit.Text = "0"
                txtkartu.Text = ""
                txtbank.Text = ""
            Else
                Dim url_customer As String = "customer/list" & "?id_customer=" & id_customer

                Dim dtStatus As DataTable

                dtStatus = base_api.dataMaster(url_customer)
                ' Column 6 of the first returned row holds the deposit balance. If no row comes
                ' back, Rows(0) throws, and this handler has no Try around it.
                Textdeposit.Text = dtStatus.Rows(0)(6).ToString
                If dtStatus.Rows(0)(6).ToString = "0" Then
                    MsgBox("Customer ini tidak mempunyai deposit untuk digunakan.", vbExclamation + vbOKOnly, "Informasi")
                    ComboBoxEdit1.EditValue = "Cash"
                    txtbank.Enabled = False
                    txtkartu.Enabled = False
                    TextPoin.Text = ""
                    Textdeposit.Text = ""
                    txtkartu.Text = ""
                    txtbank.Text = ""
                Else
                    txtbank.Enabled = False
                    txtkartu.Enabled = False
                    Textdeposit.Enabled = True
                    TextPoin.Enabled = False
                    ' Payment is capped at the lower of total and balance. For example, a total of
                    ' 150000 with a deposit of 100000 gives Txtbayar 100000, which leaves 50000
                    ' unpaid in txtsisabayar.
                    If Decimal.Parse(txtTotalBayar.EditValue, Globalization.NumberStyles.Currency) > Convert.ToDecimal(Textdeposit.EditValue) Then
                        Txtbayar.EditValue = Convert.ToDecimal(Textdeposit.EditValue)
                    Else
                        Txtbayar.EditValue = Decimal.Parse(txtTotalBayar.EditValue, Globalization.NumberStyles.Currency)
                    End If
                    ' Locked so the deposit-funded amount cannot be edited by hand.
                    Txtbayar.Enabled = False
                    TextPoin.Text = ""
                    txtkartu.Text = ""
                    txtbank.Text = ""
                End If
            End If

        ElseIf Convert.ToString(ComboBoxEdit1.EditValue) = "Poin" Then
            If id_customer = "" Then
                MsgBox("Customer belum terdaftar sebagai member.", vbExclamation + vbOKOnly, "Informasi")
                ComboBoxEdit1.EditValue = "Cash"
                txtbank.Enabled = False
                txtkartu.Enabled = False
                TextPoin.Text = ""
                Textdeposit.Text = ""
                txtkartu.Text = ""
                txtbank.Text = ""
            Else
                Dim url_customer As String = "customer/list" & "?id_customer=" & id_customer

                Dim dtStatus As DataTable

                dtStatus = base_api.dataMaster(url_customer)
                ' Column 5 of the same customer row holds the point balance. Points are treated
                ' one-for-one as a currency amount below.
                TextPoin.Text = dtStatus.Rows(0)(5).ToString
                If dtStatus.Rows(0)(5).ToString = "0" Then
                    MsgBox("Customer ini tidak mempunyai poin untuk digunakan.", vbExclamation + vbOKOnly, "Informasi")
                    ComboBoxEdit1.EditValue = "Cash"
                    txtbank.Enabled = False
                    txtkartu.Enabled = False
                    TextPoin.Text = ""
                    Textdeposit.Text = ""
                    txtkartu.Text = ""
                    txtbank.Text = ""
                Else
                    txtbank.Enabled = False
                    txtkartu.Enabled = False
                    Textdeposit.Enabled = False
                    TextPoin.Enabled = True
                    ' Uses the same cap as Deposit: the lower of the total and the available
                    ' points.
                    If Decimal.Parse(txtTotalBayar.EditValue, Globalization.NumberStyles.Currency) > Convert.ToDecimal(TextPoin.EditValue) Then
                        Txtbayar.EditValue = Convert.ToDecimal(TextPoin.EditValue)
                    Else
                        Txtbayar.EditValue = Decimal.Parse(txtTotalBayar.EditValue, Globalization.NumberStyles.Currency)
                    End If
                    Txtbayar.Enabled = False
                    Textdeposit.Text = "0"
                    txtkartu.Text = ""
                    txtbank.Text = ""
                End If
            End If
        ElseIf Convert.ToString(ComboBoxEdit1.EditValue) = "Kartu Debit" Then
            ' Card payments need the bank name and card number, so those two fields are opened and
            ' the balance fields are cleared.
            txtbank.Enabled = True
            txtkartu.Enabled = True
            Textdeposit.Enabled = False
            TextPoin.Enabled = False
            Textdeposit.Text = ""
            TextPoin.Text = ""
            Txtbayar.EditValue = 0
            txtsisabayar.EditValue = txtTotalBayar.EditValue
            Txtbayar.Enabled = True
            ' jenis records the card type currently picked and decides which card field btnsimpan
            ' sends.
            jenis = "Kartu Debit"
        ElseIf Convert.ToString(ComboBoxEdit1.EditValue) = "Kartu Kredit" Then
            txtbank.Enabled = True
            txtkartu.Enabled = True
            Textdeposit.Enabled = False
            TextPoin.Enabled = False
            Textdeposit.Text = ""
            TextPoin.Text = ""
            Txtbayar.EditValue = 0
            txtsisabayar.EditValue = txtTotalBayar.EditValue
            Txtbayar.Enabled = True
            jenis = "Kartu Kredit"
        End If

    End Sub

    Private Sub Txtbayar_EditValueChanged(sender As Object, e As EventArgs) Handles Txtbayar.EditValueChanged
        ' Keeps TextEdit1 (change due) and txtsisabayar (unpaid) in step. For a total of 100000,
        ' paying 120000 gives change 20000 and unpaid 0; paying 80000 gives change 0 and unpaid
        ' 20000.
        If Not Txtbayar.Text Is "" Then
            If CDec(Txtbayar.EditValue) > CDec(txtTotalBayar.EditValue) Then
                TextEdit1.Text = CDec(Txtbayar.EditValue) - CDec(txtTotalBayar.EditValue)
                txtsisabayar.Text = "0"
            Else
                TextEdit1.Text = "0"
                txtsisabayar.Text = CDec(txtTotalBayar.EditValue) - CDec(Txtbayar.EditValue)
            End If

        Else
            ' With no amount entered, the whole total counts as unpaid.
            txtsisabayar.Text = txtTotalBayar.Text
        End If
    End Sub

    Private Sub btnsimpan_Click(sender As Object, e As EventArgs) Handles btnsimpan.Click
        ' Only members may leave an unpaid balance, so a non-member must pay at least the full
        ' total.
        If id_customer = "" Then
            If Convert.ToDecimal(txtsisabayar.EditValue) > 0 Then
                MsgBox("Harus menjadi customer untuk melakukan utang.", vbExclamation + vbOKOnly, "Informasi")
                Exit Sub
            End If
        End If
        If Convert.ToString(ComboBoxEdit1.EditValue) = "" Then
            MsgBox("Jenis Pembayaran belum dipilih", vbExclamation + vbOKOnly, "Informasi")
            ComboBoxEdit1.Select()
            Exit Sub
        ElseIf TextPoin.Text = "0" And Convert.ToString(ComboBoxEdit1.EditValue) = "Poin" Then
            MsgBox("Jumlah poin tidak boleh nol", vbExclamation + vbOKOnly, "Informasi")
            TextPoin.Select()
            Exit Sub
        ElseIf Textdeposit.Text = "0" And Convert.ToString(ComboBoxEdit1.EditValue) = "Deposit" Then
            MsgBox("Jumlah deposit tidak boleh nol", vbExclamation + vbOKOnly, "Informasi")
            Textdeposit.Select()
            Exit Sub
        ElseIf (Convert.ToString(ComboBoxEdit1.EditValue) = "Kartu Debit" Or Convert.ToString(ComboBoxEdit1.EditValue) = "Kartu Kredit") And (Convert.ToString(txtbank.EditValue) = "" Or Convert.ToString(txtkartu.EditValue) = "") Then
            MsgBox("Data Nama Bank atau Nomor harus diisi.", vbExclamation + vbOKOnly, "Informasi")
            Exit Sub
        End If

        Try


            ' An empty amount becomes 0 so the Decimal.Parse calls below do not fail on blank
            ' text.
            If Txtbayar.Text = "" Then
                Txtbayar.EditValue = 0
            End If
            'get value
            nominal_bank = Decimal.Parse(Txtbayar.EditValue, Globalization.NumberStyles.Currency)
            ' Plain assignment, not +=, so a retry after a failed save does not keep the previous
            ' body.
            pdata = "kode_kasir=" & My.Settings.kode_kasir
            pdata += "&id_outlet=" & base_api.id_outlet
            pdata += "&id_pegawai=" & base_api.id_user
            ' using_membership carries the customer id, or 0 for non-members.
            If id_customer = "" Then
                pdata += "&using_membership=0"
            Else
                pdata += "&using_membership=" & id_customer
            End If
            pdata += "&total_transaksi=" & Decimal.Parse(txtTotalBayar.Text, Globalization.NumberStyles.Currency)
            ' Sent empty for non-members and as the paid amount for Deposit. For members paying
            ' another way, the key is left out entirely.
            If id_customer = "" Then
                pdata += "&penggunaan_deposit="
            ElseIf Not id_customer = "" And Convert.ToString(ComboBoxEdit1.EditValue) = "Deposit" Then
                pdata += "&penggunaan_deposit=" & Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency)
            End If
            ' Only Cash fills nilai_bayar; the other methods report their amount in their own
            ' fields.
            If Convert.ToString(ComboBoxEdit1.EditValue) = "Cash" Then
                pdata += "&nilai_bayar=" & Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency)
            Else
                pdata += "&nilai_bayar=0"
            End If

            pdata += "&limit_jatuh_tempo=" & Convert.ToString(txtjatuhtempo.EditValue)
            ' The cart JSON is URL-escaped because it is embedded in a form-encoded body, where
            ' characters such as & or = would otherwise break the fields.
            pdata += "&list_produk=" & Uri.EscapeDataString(JsonConvert.SerializeObject(tb_temp))
            pdata += "&token=" & base_api.token
            If id_customer = "" Then
                ' Same pattern as penggunaan_deposit: empty for non-members, the paid amount for
                ' Poin, and omitted otherwise.
                pdata += "&penggunaan_poin="
            ElseIf Not id_customer = "" And Convert.ToString(ComboBoxEdit1.EditValue) = "Poin" Then
                pdata += "&penggunaan_poin=" & Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency)
            End If
            ' The card type not chosen is sent empty. The chosen one carries JSON of a Temp_bank
            ' built from the amount, bank name and card number.
            If jenis = "Kartu Debit" Then
                pdata += "&penggunaan_kartu_kredit="
                Dim debit = New Temp_bank(nominal_bank, Convert.ToString(txtbank.EditValue), Convert.ToString(txtkartu.EditValue))


                pdata += "&penggunaan_kartu_debit=" & Uri.EscapeDataString(JsonConvert.SerializeObject(debit))

            ElseIf jenis = "Kartu Kredit" Then
                pdata += "&penggunaan_kartu_debit="
                Dim kredit = New Temp_bank(nominal_bank, Convert.ToString(txtbank.EditValue), Convert.ToString(txtkartu.EditValue))


                pdata += "&penggunaan_kartu_kredit=" & Uri.EscapeDataString(JsonConvert.SerializeObject(kredit))

            End If

            Dim dtStatus As JObject
            dtStatus = base_api.baseUrlCRUD("penjualan/input", pdata, "POST")

            ' The "Tidak Tersambung Ke Server" message shows that base_api.sukses marks whether
            ' the call reached the server. The business result is checked separately in "sukses".
            If base_api.sukses = True Then
                ' The token is replaced before the business result is checked, so later calls use
                ' the new token even when this sale is rejected.
                base_api.token = dtStatus("token").ToString
                If dtStatus("sukses").ToString = "True" Then

                    ' DialogResult OK tells the caller that the sale was saved.
                    Me.DialogResult = DialogResult.OK
                    If id_customer = "" Then
                        MsgBox("Transaksi berhasil!" & ", Kembalian Anda adalah Rp " & TextEdit1.Text, vbOKOnly + vbInformation, "Pesan")
                    Else
                        ' A member who paid less than the total is shown the remaining balance;
                        ' otherwise the change is shown.
                        If Decimal.Parse(Txtbayar.Text, Globalization.NumberStyles.Currency) < Decimal.Parse(txtTotalBayar.Text, Globalization.NumberStyles.Currency) Then
                            MsgBox("Transaksi berhasil!" & ", Sisa Pembayaran Anda adalah " & txtsisabayar.Text, vbOKOnly + vbInformation, "Pesan")
                        Else
                            MsgBox("Transaksi berhasil!" & ", Kembalian Anda adalah Rp " & TextEdit1.Text, vbOKOnly + vbInformation, "Pesan")
                        End If
                    End If

                    Dim nota As New nota
                    ' The receipt report is keyed by the transaction id the server returns. The
                    ' parameter is hidden so the preview does not ask the user for it.
                    nota.Parameters("id").Value = dtStatus("id_transaksi").ToString
                    nota.Parameters("id").Visible = False
                    ' The document is built before the preview so the dialog opens on a rendered
                    ' receipt.
                    nota.CreateDocument()
                    Dim printTool As New ReportPrintTool(nota)

                    printTool.ShowPreviewDialog()

                    ' The form closes only after the preview dialog is dismissed.
                    Me.Close()
                Else
                    ' A rejected sale shows the server's gagal_detail and leaves the form open so
                    ' it can be saved again.
                    MsgBox(dtStatus("gagal_detail"), vbOKOnly + vbInformation, "Pesan")
                End If

            Else
                MsgBox("Tidak Tersambung Ke Server!", vbOKOnly + vbInformation)
            End If


        Catch ex As Exception
            ' Parse and request exceptions raised inside the Try end up here, and the form stays
            ' open.
            viewErrorCatch(ex)
        End Try


    End Sub

End Class
