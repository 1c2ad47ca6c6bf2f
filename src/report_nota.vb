''' <summary>The receipt of one sale (id): header, lines, totals, payment and change.</summary>
Public Class nota
    Inherits report_base
    Public Sub New()
        ' Each sold line is one row, with the sale's header and totals repeated on every row.
        ' Customer becomes 'Umum' when the sale has none, because of the left join.
        MyBase.New("Nota", "select p.nomor_nota, p.tanggal_transaksi, k.nama as kasir, ifnull(c.nama, 'Umum') as customer, pr.nama as produk, s.nama as satuan, d.qty, d.harga, d.potongan, d.subtotal," &
                   " p.total_transaksi, p.penggunaan_tunai as tunai, p.penggunaan_deposit as deposit, p.penggunaan_poin as poin, p.nominal_debit as debit, p.nominal_kredit as kartu_kredit, p.bayar," &
                   " p.nilai_bayar, greatest(p.nilai_bayar - p.penggunaan_tunai, 0) as kembalian, p.sisa_kredit" &
                   " from tb_penjualan p join tb_penjualan_detail d on d.id_penjualan = p.id join tb_produk pr on pr.id = d.id_produk join tb_satuan s on s.id = d.id_satuan" &
                   " left join tb_pegawai k on k.id = p.id_pegawai_kasir left join tb_customer c on c.id = p.id_customer where p.id = ?id order by d.id", "id")
    End Sub
End Class

''' <summary>
''' Closing Kasir: the cashier's till sessions (opening and counted cash), sales and receivable payments
''' at the outlet over the period, with the money each brought in by kind.
''' </summary>
Public Class report_kasir
    Inherits report_base
    Public Sub New()
        ' Merges four kinds of event for one cashier at one outlet and sorts them by time. The
        ' column names come from the first select, and each later select fills the same positions.
        MyBase.New("Laporan Closing Kasir",
                   "select * from (select k.waktu_buka as waktu, 'Buka kas' as keterangan, k.saldo_awal as kas, 0 as tunai, 0 as debit, 0 as kredit, 0 as deposit_poin, 0 as piutang from tb_kas k" &
                   " where k.id_outlet = ?id_outlet and k.id_pegawai = ?id_pegawai and k.waktu_buka between ?tgl_awal and ?tgl_akhir" &
                   " union all select p.tanggal_transaksi, concat('Penjualan ', p.nomor_nota), 0, p.penggunaan_tunai, p.nominal_debit, p.nominal_kredit, p.penggunaan_deposit + p.penggunaan_poin, p.total_kredit from tb_penjualan p" &
                   " where p.id_outlet = ?id_outlet and p.id_pegawai_kasir = ?id_pegawai and p.tanggal_transaksi between ?tgl_awal and ?tgl_akhir" &
                   " union all select b.waktu_created, concat('Pembayaran piutang ', p.nomor_nota), 0, b.nilai_bayar, 0, 0, b.penggunaan_deposit, 0 from tb_pembayaran_piutang b join tb_penjualan p on p.id = b.id_penjualan" &
                   " where p.id_outlet = ?id_outlet and b.id_pegawai = ?id_pegawai and b.waktu_created between ?tgl_awal and ?tgl_akhir" &
                   " union all select k.waktu_tutup, 'Tutup kas', k.saldo_akhir, 0, 0, 0, 0, 0 from tb_kas k" &
                   " where k.id_outlet = ?id_outlet and k.id_pegawai = ?id_pegawai and k.waktu_tutup between ?tgl_awal and ?tgl_akhir) t order by waktu",
                   "tgl_awal tgl_akhir temp_awal temp_akhir id_outlet id_pegawai")
    End Sub
End Class

''' <summary>A sale's receivable (id_penjualan) and the payments made on it.</summary>
Public Class report_piutang
    Inherits report_base
    Public Sub New()
        ' The payment join is an inner join, so a sale with no payments yields no rows. Otherwise
        ' there is one row per payment, in payment order.
        MyBase.New("Laporan Pembayaran Piutang", "select p.nomor_nota, p.tanggal_transaksi, ifnull(c.nama, '') as customer, p.total_kredit, p.sisa_kredit, p.jatuh_tempo," &
                   " b.waktu_created, b.nilai_bayar, b.penggunaan_deposit, b.keterangan, a.nama as admin from tb_penjualan p join tb_pembayaran_piutang b on b.id_penjualan = p.id" &
                   " left join tb_customer c on c.id = p.id_customer left join tb_pegawai a on a.id = b.id_pegawai where p.id = ?id_penjualan order by b.waktu_created, b.id", "id_penjualan")
    End Sub
End Class
