Imports DevExpress.DataAccess
Imports DevExpress.DataAccess.Sql
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The program's reports, built in barcode.designer.vb's way: one SqlDataSource on the
''' localhost_penjualan_toko_campuran_Connection connection whose query binds each ?name to the report
''' parameter of that name. Each report gives its title, its SQL and its parameter names (space separated).
''' </summary>
Public MustInherit Class report_base
    Inherits DevExpress.XtraReports.UI.XtraReport

    Protected Sub New(judul As String, sql As String, parameter As String)
        Dim query As New CustomSqlQuery With {.Name = "laporan", .Sql = sql}
        For Each nama As String In parameter.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            query.Parameters.Add(New QueryParameter With {.Name = nama, .Type = GetType(Expression), .Value = New Expression("?" & nama, GetType(String))})
            Parameters.Add(New Parameter With {.Name = nama, .Description = nama, .Type = GetType(String), .Value = ""})
        Next
        Dim source As New SqlDataSource With {.ConnectionName = "localhost_penjualan_toko_campuran_Connection", .Name = "SqlDataSource1"}
        source.Queries.Add(query)
        ComponentStorage.Add(source)
        DisplayName = judul
        DataMember = "laporan"
        DataSource = source
    End Sub
End Class
