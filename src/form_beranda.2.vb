' Declares one part of the ribbon form: DataTable fields created with the form and kept for its
' lifetime, a constructor that builds the designer controls, and a Dispose override.
Imports MySql.Data.MySqlClient

Partial Public Class form_beranda
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer

    Dim tableSupplier As New DataTable
    Dim tableCustomer As New DataTable
    Dim tablePOPembelian As New DataTable
    Dim tablePembelian As New DataTable
    Dim tableHutang As New DataTable
    Dim tableHistoryPembayaran As New DataTable
    Dim tableReturPembelian As New DataTable
    Dim tableDaftarPenjualan As New DataTable
    Dim tableDaftarPiutang As New DataTable
    Dim tableReturPenjualan As New DataTable
    Dim tableCariProdukDisplay As New DataTable
    Dim tableCariProdukEtalase As New DataTable
    Dim tablePromo As New DataTable
    Dim tableProduk As New DataTable
    Dim pdata As String = ""

    Dim table_dump As New DataTable

    ''' <summary>
    ''' InitializeComponent must run first, because the form's controls do not exist until it has
    ''' built them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose call, and only when the
            ' component container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
