''' <summary>
''' The sales reports of form_laporan_penjualan: rekap (one row per sale), detail (one row per sold
''' line) and laba kotor (each sale's takings less the cost of the goods sold), over a period
''' (tgl_awal..tgl_akhir) or all time, filtered by status (1 = lunas, 0 = belum lunas) or by
''' transaction, customer and cashier (an empty value does not filter).
''' </summary>
Public MustInherit Class report_penjualan_base
    Inherits report_base

    ''' <summary>
    ''' A sale counts as Lunas exactly when sisa_kredit is 0.
    ''' </summary>
    Protected Const Rekap As String = "select p.nomor_nota, p.tanggal_transaksi, ifnull(c.nama, 'Umum') as customer, k.nama as kasir, p.total_transaksi, p.bayar, p.total_kredit, p.sisa_kredit, if(p.sisa_kredit = 0, 'Lunas', 'Belum Lunas') as status"
    Protected Const Detail As String = "select p.nomor_nota, p.tanggal_transaksi, ifnull(c.nama, 'Umum') as customer, k.nama as kasir, pr.nama as produk, s.nama as satuan, d.qty, d.harga, d.potongan, d.subtotal, if(p.sisa_kredit = 0, 'Lunas', 'Belum Lunas') as status"
    ''' <summary>
    ''' Gross profit per sale is its total less the summed hpp_total of its lines. For example,
    ''' total 150000 with hpp 110000 gives 40000.
    ''' </summary>
    Protected Const LabaKotor As String = "select p.nomor_nota, p.tanggal_transaksi, ifnull(c.nama, 'Umum') as customer, p.total_transaksi as penjualan, h.hpp, p.total_transaksi - h.hpp as laba_kotor"
    Protected Const Periode As String = " and p.tanggal_transaksi between ?tgl_awal and ?tgl_akhir"
    ''' <summary>
    ''' The trailing space lets other parameter names be appended directly, as "status" is in the
    ''' status variants.
    ''' </summary>
    Protected Const PeriodeParameter As String = "tgl_awal tgl_akhir temp_awal temp_akhir "
    ''' <summary>
    ''' In MySQL the comparison sisa_kredit = 0 yields 1 or 0, and that result is matched against
    ''' ?status. So status 1 selects paid sales and status 0 unpaid ones.
    ''' </summary>
    Protected Const Status As String = " and (p.sisa_kredit = 0) = ?status"
    ''' <summary>
    ''' The transaction filter matches the sale's id, and the customer filter its customer id. Each
    ''' is skipped when its parameter is empty.
    ''' </summary>
    Protected Const ByCustomer As String = " and (?id_transaksi = '' or p.id = ?id_transaksi) and (?id_customer = '' or p.id_customer = ?id_customer)"
    ''' <summary>
    ''' Extends ByCustomer with a cashier filter. The laba kotor reports use only ByCustomer.
    ''' </summary>
    Protected Const ByUser As String = ByCustomer & " and (?id_user = '' or p.id_pegawai_kasir = ?id_user)"

    Protected Sub New(judul As String, kolom As String, filter As String, parameter As String)
        ' The customer and cashier left joins keep sales that have neither. At most one of the two
        ' extra joins below is added, because Detail and LabaKotor are different texts.
        MyBase.New(judul, kolom & " from tb_penjualan p left join tb_customer c on c.id = p.id_customer left join tb_pegawai k on k.id = p.id_pegawai_kasir" &
                   If(kolom = Detail, " join tb_penjualan_detail d on d.id_penjualan = p.id join tb_produk pr on pr.id = d.id_produk join tb_satuan s on s.id = d.id_satuan", "") &
                   If(kolom = LabaKotor, " join (select id_penjualan, sum(hpp_total) as hpp from tb_penjualan_detail group by id_penjualan) h on h.id_penjualan = p.id", "") &
                   " where 1 = 1" & filter & " order by p.tanggal_transaksi, p.id", parameter)
    End Sub
End Class

Public Class report_penjualan_rekap
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Rekap", Rekap, Periode, PeriodeParameter)
    End Sub
End Class

Public Class report_penjualan_rekap_status
    Inherits report_penjualan_base
    Public Sub New()
        ' The parameter list becomes "tgl_awal tgl_akhir temp_awal temp_akhir status".
        MyBase.New("Laporan Penjualan Rekap per Status Pembayaran", Rekap, Periode & Status, PeriodeParameter & "status")
    End Sub
End Class

Public Class report_penjualan_rekap_by
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Rekap", Rekap, Periode & ByUser, PeriodeParameter & "id_transaksi id_customer id_user")
    End Sub
End Class

Public Class report_penjualan_rekap_all
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Rekap Semua", Rekap, "", "")
    End Sub
End Class

Public Class report_penjualan_rekap_status_all
    Inherits report_penjualan_base
    Public Sub New()
        ' Without a period, status is the only filter and the only parameter.
        MyBase.New("Laporan Penjualan Rekap Semua per Status Pembayaran", Rekap, Status, "status")
    End Sub
End Class

Public Class report_penjualan_rekap_all_by
    Inherits report_penjualan_base
    Public Sub New()
        ' No period, so only the transaction, customer and cashier parameters are declared.
        MyBase.New("Laporan Penjualan Rekap Semua", Rekap, ByUser, "id_transaksi id_customer id_user")
    End Sub
End Class

Public Class report_penjualan_detail
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail", Detail, Periode, PeriodeParameter)
    End Sub
End Class

Public Class report_penjualan_detail_status
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail per Status Pembayaran", Detail, Periode & Status, PeriodeParameter & "status")
    End Sub
End Class

Public Class report_penjualan_detail_by
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail", Detail, Periode & ByUser, PeriodeParameter & "id_transaksi id_customer id_user")
    End Sub
End Class

Public Class report_penjualan_detail_all
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail Semua", Detail, "", "")
    End Sub
End Class

Public Class report_penjualan_detail_status_all
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail Semua per Status Pembayaran", Detail, Status, "status")
    End Sub
End Class

Public Class report_penjualan_detail_all_by
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Penjualan Detail Semua", Detail, ByUser, "id_transaksi id_customer id_user")
    End Sub
End Class

Public Class report_laba_kotor_rekap
    Inherits report_penjualan_base
    Public Sub New()
        ' Laba kotor over a period with no further filter.
        MyBase.New("Laporan Laba Kotor", LabaKotor, Periode, PeriodeParameter)
    End Sub
End Class

Public Class report_laba_kotor_rekap_by
    Inherits report_penjualan_base
    Public Sub New()
        ' The laba kotor reports filter by transaction and customer but not by cashier.
        MyBase.New("Laporan Laba Kotor", LabaKotor, Periode & ByCustomer, PeriodeParameter & "id_transaksi id_customer")
    End Sub
End Class

Public Class report_laba_kotor_all
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Laba Kotor Semua", LabaKotor, "", "")
    End Sub
End Class

Public Class report_laba_kotor_all_by
    Inherits report_penjualan_base
    Public Sub New()
        MyBase.New("Laporan Laba Kotor Semua", LabaKotor, ByCustomer, "id_transaksi id_customer")
    End Sub
End Class

''' <summary>
''' Profit and loss of one month (bulan, tahun): sales, sales returns and the cost of the goods that
''' stayed sold.
''' </summary>
Public Class report_laba_rugi
    Inherits report_base
    Public Sub New()
        ' Scalar subqueries return exactly one row for the month, with ?bulan and ?tahun echoed
        ' back as columns. The result is sales less returns less hpp. For example, 1000000 − 50000
        ' − 700000 gives 250000.
        MyBase.New("Laporan Laba Rugi",
                   "select t.*, t.penjualan - t.retur_penjualan - t.hpp as laba_rugi from (select ?bulan as bulan, ?tahun as tahun," &
                   " (select ifnull(sum(total_transaksi), 0) from tb_penjualan where month(tanggal_transaksi) = ?bulan and year(tanggal_transaksi) = ?tahun) as penjualan," &
                   " (select ifnull(sum(nilai_retur), 0) from tb_retur_penjualan where month(tanggal_retur) = ?bulan and year(tanggal_retur) = ?tahun) as retur_penjualan," &
                   " (select ifnull(round(sum(d.hpp_total * (d.qty - d.qty_retur) / d.qty)), 0) from tb_penjualan_detail d join tb_penjualan p on p.id = d.id_penjualan" &
                   " where month(p.tanggal_transaksi) = ?bulan and year(p.tanggal_transaksi) = ?tahun) as hpp) t", "bulan tahun")
    End Sub
End Class
