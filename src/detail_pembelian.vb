''' <summary>
''' Holds fourteen auto-implemented String properties with no logic or validation, each starting as
''' Nothing, so any parsing or checking is left to the code that uses it.
''' </summary>
Friend Class detail_pembelian
    Property id_produk() As String
Property nama_produk() As String
Property id_satuan() As String
Property nama_satuan() As String
Property qty_kemasan() As String
Property qty_pembelian() As String
Property harga_beli() As String
Property nominal_potongan_awal() As String
''' <summary>
''' The quantities, the price and these five percentage fields are strings too, so any arithmetic on
''' them needs an explicit conversion first.
''' </summary>
Property persentase_potongan_1() As String
Property persentase_potongan_2() As String
Property persentase_potongan_3() As String
Property persentase_potongan_4() As String
Property persentase_potongan_5() As String
Property nominal_potongan_akhir() As String

End Class
