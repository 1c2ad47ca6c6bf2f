''' <summary>
''' Holds twelve auto-implemented String properties with no validation or conversion, so any code
''' that reads them must parse and check these values itself.
''' </summary>
Public Class Produk_Pembelian
    Property id_produk As String
    Property id_satuan As String
    Property qty As String
    Property harga As String
    Property potongan_nominal_awal As String
    Property potongan_persen_1 As String
    Property potongan_persen_2 As String
    Property potongan_persen_3 As String
    Property potongan_persen_4 As String
    Property potongan_persen_5 As String
    Property potongan_nominal_akhir As String
    Property set_modal As String
End Class
