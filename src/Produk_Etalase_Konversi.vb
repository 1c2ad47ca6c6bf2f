''' <summary>
''' One source row of Konversi Satuan (unit, qty and the etalase it is taken from), sent in
''' detail_produk_sumber. All fields are strings.
''' </summary>
Public Class Produk_Etalase_Konversi
    Public Property id_satuan As String
    Public Property qty As String
    Public Property id_etalase As String
End Class
