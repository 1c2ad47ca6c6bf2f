' Stand-in for the DevExpress report renderer (XtraReports, XtraPrinting, DataAccess.Sql), not the real library.
' An XtraReport keeps its bands, controls and parameters as plain objects. CreateDocument runs its SqlDataSource's
' query (the one named by DataMember), binding the query parameters (?name, an Expression of a report parameter,
' or a plain value) with MySql.Data against the connection named in App.config's connectionStrings, and keeps the
' result in Rows; ReportPrintTool.ShowPreviewDialog shows those rows in a plain window titled with the report's name.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        CSharp
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property ValueInfo As String
        Public Property Value As Object
        Public Property Visible As Boolean = True
    End Class

    Public Class ParameterCollection
        Inherits List(Of Parameter)
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Find(Function(p) p.Name = name)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraPrinting
    Public Enum ColumnLayout
        DownThenAcross
        AcrossThenDown
    End Enum

    Public Enum TextAlignment
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Class PaddingInfo
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer, dpi As Single)
            ' The dpi argument is ignored here and no Dpi is kept, unlike DevExpress PaddingInfo,
            ' which stores the dpi it is given.
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPrinting.BarCode
    Public Class BarCodeGeneratorBase
    End Class

    ''' <summary>
    ''' This generator is an empty class, so an XRBarCode here never draws bars; in DevExpress the
    ''' EAN-13 generator renders and checks the code.
    ''' </summary>
    Public Class EAN13Generator
        Inherits BarCodeGeneratorBase
    End Class
End Namespace

Namespace DevExpress.DataAccess
    ''' <summary>An expression for a query parameter: "?name" stands for the report parameter name.</summary>
    Public Class Expression
        Public Property ExpressionString As String
        Public Property ResultType As Type
        Public Sub New(expressionString As String, resultType As Type)
            Me.ExpressionString = expressionString
            Me.ResultType = resultType
        End Sub
    End Class
End Namespace

Namespace DevExpress.DataAccess.Sql
    Public Class QueryParameter
        Public Property Name As String
        Public Property Type As Type
        Public Property Value As Object
    End Class

    Public Class QueryParameterList
        Inherits List(Of QueryParameter)
    End Class

    Public Class SqlQuery
        Public Property Name As String
        Public ReadOnly Property Parameters As New QueryParameterList
    End Class

    Public Class CustomSqlQuery
        Inherits SqlQuery
        Public Property Sql As String
    End Class

    Public Class SqlQueryCollection
        Inherits List(Of SqlQuery)
    End Class

    Public Class SqlDataSource
        Inherits Component
        Public Property ConnectionName As String
        Public Property Name As String
        Public Property ResultSchemaSerializable As String
        Public ReadOnly Property Queries As New SqlQueryCollection

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Runs the query named queryName (or the first); reportValue gives a report parameter's value by name.</summary>
        Friend Function Fill(queryName As String, reportValue As Func(Of String, Object)) As DataTable
            ' Only a CustomSqlQuery can run here, and any other SqlQuery fails the cast.
            ' DevExpress SqlDataSource also runs SelectQuery and StoredProcQuery queries.
            Dim q = CType(If(Queries.Find(Function(x) x.Name = queryName), Queries(0)), CustomSqlQuery)
            Using con As New MySqlConnection(ConfigurationManager.ConnectionStrings(ConnectionName).ConnectionString),
                  cmd As New MySqlCommand(q.Sql, con)
                For Each p In q.Parameters
                    Dim v = p.Value
                    Dim ex = TryCast(v, Expression)
                    If ex IsNot Nothing Then
                        ' An Expression is only read as a bare ?name of a report parameter and is
                        ' never evaluated. DevExpress evaluates the whole expression string in its
                        ' criteria language, so a value such as ?a + 1 works there but gives a
                        ' lookup of "a + 1" here.
                        v = reportValue(ex.ExpressionString.TrimStart("?"c))
                        If ex.ResultType IsNot Nothing AndAlso Convert.ToString(v) <> "" Then v = Convert.ChangeType(v, ex.ResultType)
                    End If
                    cmd.Parameters.AddWithValue("@" & p.Name, v)
                Next
                Dim table As New DataTable(q.Name)
                con.Open()
                table.Load(cmd.ExecuteReader())
                Return table
            End Using
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum MultiColumnMode
        None
        UseColumnCount
        UseColumnWidth
    End Enum

    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
        Pixels
    End Enum

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Public Class HierarchyPrintOptions
        Public Property Indent As Single
    End Class

    Public Class MultiColumn
        Public Property ColumnCount As Integer
        Public Property Layout As DevExpress.XtraPrinting.ColumnLayout
        Public Property Mode As MultiColumnMode
    End Class

    Public Class ReportPrintOptions
        Public Property DetailCountOnEmptyDataSource As Integer = 1
        Public Property DetailCountAtDesignTime As Integer
    End Class

    Public Class ExpressionBinding
        Public Property EventName As String
        Public Property PropertyName As String
        Public Property Expression As String
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName : Me.PropertyName = propertyName : Me.Expression = expression
        End Sub
    End Class

    Public Class ExpressionBindingCollection
        Inherits List(Of ExpressionBinding)
    End Class

    Public Class XRControlCollection
        Inherits List(Of XRControl)
    End Class

    Public Class BandCollection
        Inherits List(Of Band)
    End Class

    Public Class ComponentCollection
        Inherits List(Of IComponent)
    End Class

    Public Class XRControl
        Inherits Component
        Public Property Name As String
        Public Property Dpi As Single
        Public Property HeightF As Single
        Public Property Padding As DevExpress.XtraPrinting.PaddingInfo
        Public Property TextAlignment As DevExpress.XtraPrinting.TextAlignment
        Public Property LocationFloat As DevExpress.Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property Font As Font
        Public Property Text As String
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property ExpressionBindings As New ExpressionBindingCollection
        Public ReadOnly Property Controls As New XRControlCollection
        Public Event BeforePrint As PrintEventHandler

        Friend Sub RaiseBeforePrint()
            RaiseEvent BeforePrint(Me, New PrintEventArgs())
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
    End Class

    Public Class XRBarCode
        Inherits XRControl
        Public Property AutoModule As Boolean
        Public Property [Module] As Single
        Public Property Symbology As DevExpress.XtraPrinting.BarCode.BarCodeGeneratorBase
    End Class

    Public Class Band
        Inherits XRControl
        Public Property Expanded As Boolean = True
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class DetailBand
        Inherits Band
        Public ReadOnly Property HierarchyPrintOptions As New HierarchyPrintOptions
        Public ReadOnly Property MultiColumn As New MultiColumn
    End Class

    Public Class XtraReportBase
        Inherits Band
        Public ReadOnly Property Bands As New BandCollection
        Public Property Level As Integer
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions
        Public Property DataMember As String
        Public Property DataSource As Object
        Protected Friend CurrentRow As DataRow

        Public Function GetCurrentColumnValue(columnName As String) As Object
            Return CurrentRow(columnName)
        End Function

        ''' <summary>Raises BeforePrint on each band, and on the bands inside detail reports.</summary>
        Friend Sub PrintBands(row As DataRow)
            CurrentRow = row
            For Each b In Bands
                ' Every band, the margin bands included, gets BeforePrint once per data row, and
                ' CurrentRow stays on the last row afterwards. DevExpress raises BeforePrint for
                ' margin bands once per page.
                b.RaiseBeforePrint()
                If TypeOf b Is XtraReportBase Then CType(b, XtraReportBase).PrintBands(row)
            Next
        End Sub
    End Class

    Public Class DetailReportBand
        Inherits XtraReportBase
    End Class

    Public Class XtraReport
        Inherits XtraReportBase
        Implements ISupportInitialize

        Public ReadOnly Property Parameters As New DevExpress.XtraReports.Parameters.ParameterCollection
        Public ReadOnly Property ComponentStorage As New ComponentCollection
        Public Property DisplayName As String
        Public Property Margins As Margins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property ReportUnit As ReportUnit
        Public Property ScriptLanguage As DevExpress.XtraReports.ScriptLanguage
        Public Property SnapGridSize As Single
        Public Property Version As String
        ''' <summary>The rows the last CreateDocument produced (what the preview shows).</summary>
        Public Property Rows As DataTable

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub CreateDocument()
            ' Creating the document here only fills Rows and raises BeforePrint per row; no pages
            ' are laid out, unlike DevExpress, which renders the bands into a printable page
            ' document. A DataSource other than SqlDataSource fails this cast, though DevExpress
            ' accepts any bindable source.
            Rows = CType(DataSource, DevExpress.DataAccess.Sql.SqlDataSource).Fill(DataMember, Function(n) Parameters(n).Value)
            For Each row As DataRow In Rows.Rows
                PrintBands(row)
            Next
        End Sub
    End Class

    Public Class ReportPrintTool
        Implements IDisposable
        Private ReadOnly report As XtraReport

        Public Sub New(report As XtraReport)
            Me.report = report
        End Sub

        Public Sub ShowPreviewDialog()
            ' The preview shows the raw rows in a grid rather than rendered pages, as DevExpress
            ' would show them.
            If report.Rows Is Nothing Then report.CreateDocument()
            Using form As New ReportPreviewForm(report)
                form.ShowDialog()
            End Using
        End Sub

        ' The preview window is disposed when it closes; the tool holds nothing else.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The plain preview window: the report's name and its rows in a grid.</summary>
    Public Class ReportPreviewForm
        Inherits Form
        Public ReadOnly Property Report As XtraReport
        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New(report As XtraReport)
            Me.Report = report
            Text = If(report.DisplayName, report.GetType().Name)
            Size = New Size(900, 600)
            StartPosition = FormStartPosition.CenterScreen
            Grid.DataSource = report.Rows
            Controls.Add(Grid)
        End Sub
    End Class
End Namespace
