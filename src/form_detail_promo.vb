''' <summary>
''' A promo opened from the Promo grid: form_promo with id_promo set, which loads and changes it.
''' </summary>
Public Class form_detail_promo
End Class
