''' <summary>
''' Kartu stok: a product's stock movements (id_produk) over the period, in and out in pieces, with the
''' running balance that starts from the stock before the period.
''' </summary>
Public Class report_kartu_stok
    Inherits report_base
    Public Sub New()
        MyBase.New("Kartu Stok", "select m.waktu, m.jenis, m.lokasi, m.qty_delta as qty, s.nama as satuan," &
                   " greatest(m.qty_delta * ifnull(ps.qty_kemasan, 1), 0) as masuk, greatest(-m.qty_delta * ifnull(ps.qty_kemasan, 1), 0) as keluar," &
                   " (select ifnull(sum(x.qty_delta * ifnull(xs.qty_kemasan, 1)), 0) from tb_mutasi_stok x left join tb_produk_satuan xs on xs.id_produk = x.id_produk and xs.id_satuan = x.id_satuan" &
                   " where x.id_produk = ?id_produk and x.waktu < ?tgl_awal) + sum(m.qty_delta * ifnull(ps.qty_kemasan, 1)) over (order by m.waktu, m.id) as saldo" &
                   " from tb_mutasi_stok m join tb_satuan s on s.id = m.id_satuan left join tb_produk_satuan ps on ps.id_produk = m.id_produk and ps.id_satuan = m.id_satuan" &
                   " where m.id_produk = ?id_produk and m.waktu between ?tgl_awal and ?tgl_akhir order by m.waktu, m.id", "id_produk tgl_awal tgl_akhir")
    End Sub
End Class
