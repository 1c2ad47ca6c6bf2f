''' <summary>
''' Holds eleven string properties for one retur record, linked to a pembelian only by the
''' id_pembelian text; dates, deposit figures, pegawai and supplier fields are unvalidated strings.
''' </summary>
Public Class ReturPembelian

    Public Property id_retur As String
    Public Property nomor_transaksi As String
    Public Property id_pembelian As String
    Public Property tanggal_retur As String
    Public Property jatuh_tempo As String
    Public Property terima_deposit As String
    Public Property deposit_potong_utang As String
    Public Property id_pegawai_fr As String
    Public Property nama_pegawai As String
    Public Property id_supplier As String
    Public Property nama_supplier As String

End Class
