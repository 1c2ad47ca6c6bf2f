''' <summary>
''' The pre-order reports of form_laporan_po_pembelian: rekap (one row per pre-order) and detail (one
''' row per ordered line) over a period of creation times (tgl_awal..tgl_akhir), filtered by supplier,
''' pre-order id (id_transaksi), status and requester (id_user); an empty value does not filter.
''' </summary>
Public MustInherit Class report_po_base
    Inherits report_base

    ''' <summary>
    ''' One row per pre-order: count(d.id) counts only the matched detail lines and the sum adds
    ''' their harga_pokok_produksi, so a pre-order without lines gives jumlah_produk 0 and a null
    ''' total.
    ''' </summary>
    Protected Const Rekap As String = "select po.nomor_preorder, po.time_created, sp.nama as supplier, po.status, r.nama as pemohon, po.keterangan, count(d.id) as jumlah_produk, sum(d.harga_pokok_produksi) as total"
    ''' <summary>
    ''' One row per detail line; total is that line's harga_pokok_produksi as stored, not multiplied
    ''' by qty here.
    ''' </summary>
    Protected Const Detail As String = "select po.nomor_preorder, po.time_created, sp.nama as supplier, po.status, r.nama as pemohon, pr.nama as produk, s.nama as satuan, d.qty, d.acc_qty, d.delivered, d.harga_pokok_produksi as total"
    ''' <summary>
    ''' Appended after the period condition, hence the leading and; each clause is true when its
    ''' parameter is empty, so status '' with id_user set filters on the requester only.
    ''' </summary>
    Protected Const By As String = " and (?id_supplier = '' or po.id_supplier = ?id_supplier) and (?id_transaksi = '' or po.id = ?id_transaksi) and (?status = '' or po.status = ?status) and (?id_user = '' or po.id_pegawai_req = ?id_user)"
    ''' <summary>
    ''' Space-separated names; the trailing space keeps temp_akhir apart from id_supplier when
    ''' ByParameter is appended.
    ''' </summary>
    Protected Const PeriodeParameter As String = "tgl_awal tgl_akhir temp_awal temp_akhir "
    Protected Const ByParameter As String = "id_supplier id_transaksi status id_user"

    Protected Sub New(judul As String, kolom As String, filter As String, parameter As String)
        ' Detail uses inner joins, so only pre-orders with at least one line whose product and
        ' unit exist appear; Rekap left-joins the lines and alone gets group by po.id.
        MyBase.New(judul, kolom & " from tb_preorder po left join tb_supplier sp on sp.id = po.id_supplier left join tb_pegawai r on r.id = po.id_pegawai_req" &
                   If(kolom = Detail, " join tb_preorder_detail d on d.id_preorder = po.id join tb_produk pr on pr.id = d.id_produk join tb_satuan s on s.id = d.id_satuan",
                      " left join tb_preorder_detail d on d.id_preorder = po.id") &
                   " where po.time_created between ?tgl_awal and ?tgl_akhir" & filter &
                   If(kolom = Rekap, " group by po.id", "") & " order by po.time_created, po.id", parameter)
    End Sub
End Class

Public Class report_po_rekap
    Inherits report_po_base
    Public Sub New()
        MyBase.New("Laporan PO Pembelian Rekap", Rekap, "", PeriodeParameter)
    End Sub
End Class

Public Class report_po_rekap_by
    Inherits report_po_base
    Public Sub New()
        MyBase.New("Laporan PO Pembelian Rekap", Rekap, By, PeriodeParameter & ByParameter)
    End Sub
End Class

Public Class report_po_detail
    Inherits report_po_base
    Public Sub New()
        MyBase.New("Laporan PO Pembelian Detail", Detail, "", PeriodeParameter)
    End Sub
End Class

Public Class report_po_detail_by
    Inherits report_po_base
    Public Sub New()
        MyBase.New("Laporan PO Pembelian Detail", Detail, By, PeriodeParameter & ByParameter)
    End Sub
End Class
