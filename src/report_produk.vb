''' <summary>
''' The product reports of Form_laporan_produk: every product unit with its price and stock
''' (all, or by product, category and jenis; an empty value does not filter), and the stock held in
''' the displays, in the receiving store (gudang penyimpanan) and in the etalases.
''' </summary>
Public MustInherit Class report_produk_base
    Inherits report_base

    ''' <summary>
    ''' One row per product and unit through the left join, or one row with a null unit when the
    ''' product has none; stok sums every tb_stok row of that product and unit across all locations,
    ''' 0 when there is none, and the closing where lets callers append and-clauses.
    ''' </summary>
    Protected Const Produk As String = "select pr.barcode, pr.nama, pr.jenis_produk as jenis, k.nama as kategori, s.nama as satuan, ps.qty_kemasan, ps.harga_jual, pr.harga_pokok_produksi," &
        " (select ifnull(sum(st.qty), 0) from tb_stok st where st.id_produk = pr.id and st.id_satuan = ps.id_satuan) as stok" &
        " from tb_produk pr left join tb_kategori k on k.id = pr.id_kategori left join tb_produk_satuan ps on ps.id_produk = pr.id left join tb_satuan s on s.id = ps.id_satuan" &
        " where pr.is_deleted = 0"
    ''' <summary>
    ''' Starts after select and ends with the joins: each caller puts select plus its own leading
    ''' columns ending in a comma before it, and its extra joins and where after it.
    ''' </summary>
    Protected Const Stok As String = " pr.barcode, pr.nama, s.nama as satuan, st.expiry_date, st.qty from tb_stok st join tb_produk pr on pr.id = st.id_produk join tb_satuan s on s.id = st.id_satuan"

    Protected Sub New(judul As String, sql As String, parameter As String)
        ' Orders by the first three output columns, which differ per report: barcode, name, jenis
        ' for Produk, but display, barcode, name for the display report.
        MyBase.New(judul, sql & " order by 1, 2, 3", parameter)
    End Sub
End Class

Public Class report_produk_all
    Inherits report_produk_base
    Public Sub New()
        MyBase.New("Laporan Produk", Produk, "")
    End Sub
End Class

Public Class report_produk_by
    Inherits report_produk_base
    Public Sub New()
        MyBase.New("Laporan Produk", Produk & " and (?id_produk = '' or pr.id = ?id_produk) and (?id_kategori = '' or pr.id_kategori = ?id_kategori) and (?jenis = '' or pr.jenis_produk = ?jenis)", "id_produk id_kategori jenis")
    End Sub
End Class

Public Class report_produk_by_display
    Inherits report_produk_base
    Public Sub New()
        ' Stock rows are listed one by one, not summed per product; rows with qty 0 are left out.
        MyBase.New("Laporan Produk di Display", "select d.nama as display," & Stok & " join tb_display d on d.id = st.id_lokasi where st.lokasi = 'DISPLAY' and st.qty <> 0", "")
    End Sub
End Class

Public Class report_produk_by_gudang
    Inherits report_produk_base
    Public Sub New()
        MyBase.New("Laporan Produk di Gudang Penyimpanan", "select" & Stok & " where st.lokasi = 'PENERIMAAN' and st.qty <> 0", "")
    End Sub
End Class

Public Class report_produk_by_etalase
    Inherits report_produk_base
    Public Sub New()
        MyBase.New("Laporan Produk di Gudang Etalase", "select g.nama as gudang, e.nama as etalase," & Stok & " join tb_etalase e on e.id = st.id_lokasi join tb_gudang g on g.id = e.id_gudang" &
                   " where st.lokasi = 'ETALASE' and st.qty <> 0 and (?id_etalase = '' or st.id_lokasi = ?id_etalase)", "id_etalase")
    End Sub
End Class
