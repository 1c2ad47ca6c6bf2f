''' <summary>
''' One etalase row of a transfer to another outlet, sent in list_produk. All fields are strings;
''' expiry_date is yyyy-MM-dd.
''' </summary>
Public Class Produk_Transfer
    Public Property id_satuan_fr As String
    Public Property id_produk_fr As String
    Public Property qty As String
    Public Property expiry_date As String
    Public Property id_etalase_fr As String
End Class
