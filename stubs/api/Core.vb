' Stand-in for the shop's backend server (the real one can't be had): a small HttpListener console program that
' answers the client's base_api calls (baseUrlCRUD / dataMaster) from the MariaDB database.
' Core: request parsing, routing to <Route(...)> functions in any module, the JSON envelope, and database access.
' Usage: api.exe [prefix] [connection string]   (also env API_DB for the connection string)
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

<AttributeUsage(AttributeTargets.Method, AllowMultiple:=True)>
Public Class RouteAttribute
    Inherits Attribute
    Public ReadOnly Path As String
    Public Sub New(path As String)
        Me.Path = path
    End Sub
End Class

Public Class ApiError
    Inherits Exception
    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class

Public Class Envelope
    Inherits Dictionary(Of String, Object)
End Class

Public Class Req
    Private ReadOnly p As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ' Values arrive un-encoded (base_api); only valid %XX is decoded, '+' stays. In a query string '?' acts as '&'.
    Public Sub Add(text As String, isQuery As Boolean)
        If isQuery Then text = text.Replace("?", "&")
        For Each part In text.Split("&"c)
            If part = "" Then Continue For
            Dim i = part.IndexOf("="c)
            If i < 0 Then p(Uri.UnescapeDataString(part)) = "" Else p(Uri.UnescapeDataString(part.Substring(0, i))) = Uri.UnescapeDataString(part.Substring(i + 1))
        Next
    End Sub

    Public Function S(name As String) As String
        Dim v As String = Nothing
        Return If(p.TryGetValue(name, v), v, "")
    End Function

    Public Function Has(name As String) As Boolean
        Return p.ContainsKey(name)
    End Function

    ' A number as the screens send it (id-ID style): "1.234,50", "Rp15.000,00", "12,5"; dots and other signs are
    ' dropped, the comma is the decimal point; empty gives 0, anything else unreadable is refused.
    Public Function Num(name As String) As Decimal
        Dim v = S(name).Trim
        If v = "" Then Return 0
        Dim t = New String(v.Where(Function(c) Char.IsDigit(c) OrElse c = ","c OrElse c = "-"c).ToArray).Replace(",", ".")
        Dim d As Decimal
        If Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Throw New ApiError("Nilai " & name & " tidak valid: " & v)
        Return d
    End Function

    ' A number in dot style: "1.5", "18.00", "1.234.00" (the last dot is the decimal point, the others group thousands)
    Public Shared Function NumDot(s As String) As Decimal
        Dim t = New String((If(s, "")).Where(Function(c) Char.IsDigit(c) OrElse c = "."c OrElse c = "-"c).ToArray)
        If t = "" Then Return 0
        Dim last = t.LastIndexOf("."c)
        If last >= 0 Then t = t.Substring(0, last).Replace(".", "") & t.Substring(last)
        Dim d As Decimal
        If Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Throw New ApiError("Angka tidak valid: " & s)
        Return d
    End Function

    Private Shared ReadOnly DateFormats As String() = {"yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-ddTHH:mm:ss", "dd/MM/yyyy", "dd/MM/yyyy HH.mm.ss", "dd/MM/yyyy HH:mm:ss", "dd-MM-yyyy"}

    ' A date in one of DateFormats; Nothing when empty or unreadable
    Public Function Dt(name As String) As Date?
        Dim d As Date
        If Date.TryParseExact(S(name).Trim, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    ' True for "1" or "true" (any case)
    Public Function Flag(name As String) As Boolean
        Dim v = S(name).Trim
        Return v = "1" OrElse v.Equals("true", StringComparison.OrdinalIgnoreCase)
    End Function

    Public ReadOnly Property IdOutlet As Integer
        Get
            Dim i As Integer
            Return If(Integer.TryParse(S("id_outlet"), i), i, 1)
        End Get
    End Property

    Public ReadOnly Property IdPegawai As Integer
        Get
            Dim i As Integer
            If Integer.TryParse(S("id_pegawai"), i) OrElse Integer.TryParse(S("id_user"), i) Then Return i
            Return 0
        End Get
    End Property
End Class

' One connection and one transaction per request; placeholders @0, @1, ... in argument order.
Public Module Db
    Public ConnStr As String
    Friend Conn As MySqlConnection, Tx As MySqlTransaction

    Private Function Cmd(sql As String, args As Object()) As MySqlCommand
        Dim c As New MySqlCommand(sql, Conn, Tx)
        For i = 0 To args.Length - 1
            c.Parameters.AddWithValue("@" & i, If(args(i), DBNull.Value))
        Next
        Return c
    End Function

    Public Function Query(sql As String, ParamArray args As Object()) As DataTable
        Dim dt As New DataTable
        Using rd = Cmd(sql, args).ExecuteReader()
            For i = 0 To rd.FieldCount - 1
                dt.Columns.Add(rd.GetName(i), rd.GetFieldType(i)).Caption = rd.GetDataTypeName(i)
            Next
            While rd.Read()
                Dim v(rd.FieldCount - 1) As Object
                rd.GetValues(v)
                dt.Rows.Add(v)
            End While
        End Using
        Return dt
    End Function

    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Return Cmd(sql, args).ExecuteScalar()
    End Function

    Public Function Exec(sql As String, ParamArray args As Object()) As Integer
        Return Cmd(sql, args).ExecuteNonQuery()
    End Function

    Public Function Insert(sql As String, ParamArray args As Object()) As Long
        Dim c = Cmd(sql, args)
        c.ExecuteNonQuery()
        Return c.LastInsertedId
    End Function
End Module

' Replies as the screens read them: every scalar a string; booleans "1"/"0"; whole numbers without decimals;
' dates yyyy-MM-dd, datetimes yyyy-MM-dd HH:mm:ss.
Public Module Json
    Public Function Str(v As Object, Optional dbType As String = "") As JToken
        If v Is Nothing OrElse v Is DBNull.Value Then Return JValue.CreateNull()
        If TypeOf v Is JToken Then Return v
        Dim inv = CultureInfo.InvariantCulture
        Select Case True
            Case TypeOf v Is Boolean : Return If(CBool(v), "1", "0")
            Case TypeOf v Is Date
                Dim d = CDate(v)
                Dim dateOnly = dbType = "DATE" OrElse (dbType <> "DATETIME" AndAlso dbType <> "TIMESTAMP" AndAlso d.TimeOfDay.Ticks = 0)
                Return d.ToString(If(dateOnly, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), inv)
            Case TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single
                Return CDec(v).ToString("0.##########", inv)
            Case TypeOf v Is IFormattable : Return DirectCast(v, IFormattable).ToString(Nothing, inv)
        End Select
        Return v.ToString
    End Function

    Public Function RowObj(row As DataRow) As JObject
        Dim o As New JObject
        For Each c As DataColumn In row.Table.Columns
            o(c.ColumnName) = Str(row(c), c.Caption)
        Next
        Return o
    End Function

    Public Function Rows(dt As DataTable) As JArray
        Return New JArray(dt.Rows.Cast(Of DataRow).Select(Function(x) RowObj(x)))
    End Function

    Public Function Row(dt As DataTable) As JObject
        Return If(dt.Rows.Count = 0, Nothing, RowObj(dt.Rows(0)))
    End Function

    Public Function ToJ(v As Object) As JToken
        Select Case True
            Case TypeOf v Is DataTable : Return Rows(v)
            Case TypeOf v Is DataRow : Return RowObj(v)
            Case TypeOf v Is IDictionary
                Dim o As New JObject
                For Each k As DictionaryEntry In DirectCast(v, IDictionary)
                    o(CStr(k.Key)) = ToJ(k.Value)
                Next
                Return o
            Case TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is JToken
                Return New JArray(DirectCast(v, IEnumerable).Cast(Of Object).Select(Function(x) ToJ(x)))
        End Select
        Return Str(v)
    End Function
End Module

Public Module Server
    Private ReadOnly Routes As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://localhost:80/project/penjualanretail_lorvetor_new/")
        Dim cs = If(args.Length > 1, args(1), If(Environment.GetEnvironmentVariable("API_DB"), "Server=localhost;Database=penjualan_toko_campuran;Uid=toko;Pwd=toko;"))
        ConnStr = New MySqlConnectionStringBuilder(cs) With {.SslMode = MySqlSslMode.None, .CharacterSet = "utf8mb4", .TreatTinyAsBoolean = False, .ConvertZeroDateTime = True}.ConnectionString
        For Each t In Assembly.GetExecutingAssembly().GetTypes()
            For Each m In t.GetMethods(BindingFlags.Public Or BindingFlags.Static)
                For Each a In m.GetCustomAttributes(Of RouteAttribute)()
                    Routes(a.Path.Trim("/"c)) = m
                Next
            Next
        Next
        Dim basePath = New Uri(prefix).AbsolutePath
        Dim listener As New HttpListener
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("api listening on " & prefix & " (" & Routes.Count & " routes)")
        While True
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx, basePath)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try
        End While
    End Sub

    Private Sub Handle(ctx As HttpListenerContext, basePath As String)
        Dim raw = ctx.Request.RawUrl
        Dim q = raw.IndexOf("?"c)
        Dim path = If(q < 0, raw, raw.Substring(0, q))
        If path.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) Then path = path.Substring(basePath.Length)
        path = Uri.UnescapeDataString(path).Trim("/"c)
        Dim r As New Req
        If q >= 0 Then r.Add(raw.Substring(q + 1), True)
        If ctx.Request.HasEntityBody Then
            Using sr As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                r.Add(sr.ReadToEnd, False)
            End Using
        End If
        Dim o As New JObject From {{"sukses", False}, {"token", If(r.S("token") = "", "TESTING", r.S("token"))}}
        Try
            Dim m As MethodInfo = Nothing
            If Not Routes.TryGetValue(path, m) Then Throw New ApiError("Alamat tidak dikenal: " & path)
            Using c As New MySqlConnection(ConnStr)
                c.Open()
                Conn = c
                Tx = c.BeginTransaction()
                Dim result As Object
                Try
                    result = m.Invoke(Nothing, {r})
                    Tx.Commit()
                Catch ex As Exception
                    Tx.Rollback()
                    Throw
                End Try
                o("sukses") = True
                If TypeOf result Is Envelope Then
                    For Each kv In DirectCast(result, Envelope)
                        o(kv.Key) = If(TypeOf kv.Value Is Integer OrElse TypeOf kv.Value Is Long OrElse TypeOf kv.Value Is Boolean, New JValue(kv.Value), ToJ(kv.Value))
                    Next
                Else
                    o("data") = ToJ(result)
                End If
            End Using
        Catch ex As Exception
            Dim e = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
            If Not TypeOf e Is ApiError Then Console.WriteLine(path & ": " & e.ToString)
            o("sukses") = False
            o("gagal_detail") = e.Message
            o.Remove("data")
        Finally
            Conn = Nothing : Tx = Nothing
        End Try
        Console.WriteLine(ctx.Request.HttpMethod & " " & path & " -> " & CBool(o("sukses")))
        Dim bytes = Encoding.UTF8.GetBytes(o.ToString(Formatting.None))
        ctx.Response.StatusCode = 200
        ctx.Response.ContentType = "application/json; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub
End Module
