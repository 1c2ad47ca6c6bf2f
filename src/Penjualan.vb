''' <summary>
''' Six property-only classes with no methods, constructors or validation, so each object just
''' carries values that other code sets and reads. Every typed property is a String, so any amount,
''' count or date stored here stays text, and parsing or arithmetic happens outside these classes.
''' Several property names recur across classes (id_customer, nama_customer, id_penjualan), but
''' nothing here links or checks them against each other.
''' </summary>
Public Class Penjualan
    Public Property id_penjualan As String
    Public Property nomor_nota As String
    Public Property tanggal_transaksi As String
    Public Property total_transaksi As String
    Public Property bayar As String
    Public Property total_poin As String
    Public Property total_kredit As String
    Public Property sisa_kredit As String
    Public Property penggunaan_tunai As String
    Public Property penggunaan_deposit As String
    Public Property penggunaan_poin As String
    Public Property nominal_debit As String
    ''' <summary>
    ''' bank_debit has no As clause, so under Option Strict Off it is typed Object and accepts any
    ''' value. The same holds for nomor_kartu_debit, bank_kredit, nomor_kartu_kredit and
    ''' jatuh_tempo.
    ''' </summary>
    Public Property bank_debit
    Public Property nomor_kartu_debit
    Public Property nominal_kredit As String
    Public Property bank_kredit
    Public Property nomor_kartu_kredit
    Public Property jatuh_tempo
    Public Property id_pegawai_kasir As String
    Public Property nama_pegawai_kasir As String
    Public Property id_customer As String
    Public Property nama_customer As String
End Class
Public Class Customer
    Public Property id_customer As String
    Public Property no_customer As String
    Public Property nama_customer As String
    Public Property deposit As String
    Public Property alamat As String
    Public Property no_telp As String
    Public Property poin As String
    ''' <summary>
    ''' id_kota is stored alongside the provinsi and kota strings, and nothing keeps the three
    ''' consistent.
    ''' </summary>
    Public Property id_kota As String
    Public Property provinsi As String
    Public Property kota As String
End Class
Public Class PembayaranHutang
    Public Property id_pembayaran As String
    Public Property waktu As String
    Public Property pemakaian_deposit As String
    Public Property nilai_bayar As String
    Public Property keterangan As String
    Public Property id_pembelian As String
    Public Property nomor_faktur As String
    Public Property sisa_utang As String

    ''' <summary>
    ''' id_pegawai and nama_pegawai are set independently, so no lookup ties the name to the id.
    ''' </summary>
    Public Property id_pegawai As String
    Public Property nama_pegawai As String
End Class
Public Class PembayaranPiutang
    Public Property id_penjualan As String
    Public Property waktu_created As String
    Public Property nilai_bayar As String
    Public Property penggunaan_deposit As String
    Public Property keterangan As String
    Public Property nama_admin As String

End Class
Public Class ReturPenjualan
    Public Property id_retur As String
    Public Property nomor_transaksi As String
    Public Property id_penjualan As String
    Public Property tanggal_retur As String
    Public Property terima_deposit As String
    Public Property deposit_potong_piutang As String
    Public Property id_pegawai_fr As String
    Public Property nama_pegawai As String

    Public Property id_customer As String
    Public Property nama_customer As String
End Class
''' <summary>
''' date_start, date_end and aktif are plain strings, so deciding whether a promo currently applies
''' is left to the caller.
''' </summary>
Public Class Promo
    Public Property id As String
    Public Property kode_promo As String
    Public Property keterangan As String
    Public Property date_start As String
    Public Property date_end As String
    Public Property aktif As String
End Class
