''' <summary>
''' The purchase reports of form_laporan_pembelian: rekap (one row per purchase) and detail (one row
''' per bought line), over a period of invoice dates (tgl_awal..tgl_akhir) or all time, filtered by
''' supplier, admin (id_user) and invoice number (id_transaksi); an empty value does not filter.
''' </summary>
Public MustInherit Class report_pembelian_base
    Inherits report_base

    ''' <summary>
    ''' One row per purchase, with its payment split and what is still owed.
    ''' </summary>
    Protected Const Rekap As String = "select b.nomor_faktur, b.tanggal_faktur, sp.nama as supplier, a.nama as admin, b.total, b.tunai, b.penggunaan_deposit, b.total_kredit, b.sisa_kredit, b.jatuh_tempo"
    ''' <summary>
    ''' The constructor compares kolom with this constant to add the detail joins, so a detail
    ''' report must pass exactly Detail.
    ''' </summary>
    Protected Const Detail As String = "select b.nomor_faktur, b.tanggal_faktur, sp.nama as supplier, a.nama as admin, pr.nama as produk, s.nama as satuan, d.qty, d.harga_beli, d.subtotal"
    ''' <summary>
    ''' BETWEEN includes both ends, so purchases dated tgl_akhir are counted.
    ''' </summary>
    Protected Const Periode As String = " and b.tanggal_faktur between ?tgl_awal and ?tgl_akhir"
    ''' <summary>
    ''' The trailing space lets ByParameter be appended directly. report_base splits the list on
    ''' spaces and drops empty entries.
    ''' </summary>
    Protected Const PeriodeParameter As String = "tgl_awal tgl_akhir temp_awal temp_akhir "
    ''' <summary>
    ''' Each filter switches itself off when its parameter is empty. For example, id_supplier ''
    ''' makes the first condition true for every purchase.
    ''' </summary>
    Protected Const By As String = " and (?id_supplier = '' or b.id_supplier = ?id_supplier) and (?id_user = '' or b.id_admin = ?id_user) and (?id_transaksi = '' or b.nomor_faktur = ?id_transaksi)"
    Protected Const ByParameter As String = "id_supplier id_user id_transaksi"

    Protected Sub New(judul As String, kolom As String, filter As String, parameter As String)
        ' Supplier and admin are left joins, so purchases without them stay in. The detail joins
        ' are inner joins, so a purchase without lines is left out of detail reports.
        MyBase.New(judul, kolom & " from tb_pembelian b left join tb_supplier sp on sp.id = b.id_supplier left join tb_pegawai a on a.id = b.id_admin" &
                   If(kolom = Detail, " join tb_pembelian_detail d on d.id_pembelian = b.id join tb_produk pr on pr.id = d.id_produk join tb_satuan s on s.id = d.id_satuan", "") &
                   " where 1 = 1" & filter & " order by b.tanggal_faktur, b.id", parameter)
    End Sub
End Class

Public Class report_pembelian_rekap
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Rekap", Rekap, Periode, PeriodeParameter)
    End Sub
End Class

Public Class report_pembelian_rekap_by
    Inherits report_pembelian_base
    Public Sub New()
        ' Periode followed by By needs both parameter lists, joined by the trailing space of
        ' PeriodeParameter.
        MyBase.New("Laporan Pembelian Rekap", Rekap, Periode & By, PeriodeParameter & ByParameter)
    End Sub
End Class

Public Class report_pembelian_rekap_all
    Inherits report_pembelian_base
    Public Sub New()
        ' No filter and no parameters, so every purchase is listed.
        MyBase.New("Laporan Pembelian Rekap Semua", Rekap, "", "")
    End Sub
End Class

Public Class report_pembelian_rekap_all_by
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Rekap Semua", Rekap, By, ByParameter)
    End Sub
End Class

Public Class report_pembelian_detail
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Detail", Detail, Periode, PeriodeParameter)
    End Sub
End Class

Public Class report_pembelian_detail_by
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Detail", Detail, Periode & By, PeriodeParameter & ByParameter)
    End Sub
End Class

Public Class report_pembelian_detail_all
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Detail Semua", Detail, "", "")
    End Sub
End Class

Public Class report_pembelian_detail_all_by
    Inherits report_pembelian_base
    Public Sub New()
        MyBase.New("Laporan Pembelian Detail Semua", Detail, By, ByParameter)
    End Sub
End Class
