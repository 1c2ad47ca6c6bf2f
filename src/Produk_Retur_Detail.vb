''' <summary>
''' Holds five public string properties for one record, including jumlah_retur, with no logic or
''' validation.
''' </summary>
Public Class Produk_Retur_Detail
    Public Property id_produk As String

    Public Property id_satuan As String

    Public Property satuan As String

    Public Property nama_produk As String

    Public Property jumlah_retur As String

End Class
