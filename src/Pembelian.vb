''' <summary>
''' Holds nineteen string properties for one pembelian record: faktur fields, nominal and percentage
''' potongan, deposit, tunai and kredit figures, and supplier and admin ids with names. Every amount
''' and date is text, so values such as sisa_kredit are neither computed nor checked here and must
''' be parsed before any arithmetic.
''' </summary>
Public Class Pembelian

    Public Property id_pembelian As String
    Public Property nomor_faktur As String
    Public Property time_created As String
    Public Property tanggal_faktur As String
    Public Property jatuh_tempo As String
    Public Property keterangan As String
    Public Property potongan_nominal_nota_awal As String
    Public Property persentase_potongan_nota As String
    Public Property potongan_nominal_nota_akhir As String
    Public Property penggunaan_deposit As String
    Public Property tunai As String
    Public Property total_kredit As String
    Public Property sisa_kredit As String
    Public Property id_preorder As String
    Public Property id_supplier As String
    Public Property nama_supplier As String
    Public Property deposit As String
    Public Property id_admin As String
    Public Property nama_admin As String

End Class
