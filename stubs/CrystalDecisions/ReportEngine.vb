' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine, .Shared and
' .ReportSource); it is not the real product and reads no .rpt file. It holds only the members
' that Ventas POS calls and renders plainly what it is given: the report's name, its parameters,
' then the rows of its data source and of each subreport. ExportToDisk writes that as a small
' text-only PDF; PrintToPrinter writes it to standard output, headed by the printer name.
Imports System.Globalization
Imports System.Text

Namespace [Shared]
    ''' <summary>
    ''' Only PDF is defined in this stub, whereas the Crystal Reports enum also has Word, Excel,
    ''' rich text and other formats.
    ''' </summary>
    Public Enum ExportFormatType
        PortableDocFormat
    End Enum

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
    End Interface
End Namespace

Namespace ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As New TimeSpan(0, 10, 0)
    End Class
End Namespace

Namespace CrystalReports.Engine
    Public Class Section
    End Class

    ''' <summary>
    ''' No .rpt layout is loaded, so the report has no sections and no declared parameter fields.
    ''' </summary>
    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New List(Of [Shared].IParameterField)
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly mNombre As String
        Private mDatos As DataTable
        Private ReadOnly mParametros As New List(Of KeyValuePair(Of String, Object))
        Private ReadOnly mSubreportes As New List(Of ReportDocument)

        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public Sub New()
            Me.New("")
        End Sub

        Private Sub New(ByVal nombre As String)
            mNombre = nombre
        End Sub

        Protected Overridable ReadOnly Property Titulo As String
            Get
                Return mNombre
            End Get
        End Property

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            mDatos = dataTable
        End Sub

        ''' <summary>
        ''' A second value for the same name replaces the first and keeps its place.
        ''' </summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            ' Any name is accepted and stored in this stub, whereas Crystal Reports throws when
            ' the report declares no parameter field of that name.
            Dim intPos As Integer = mParametros.FindIndex(Function(p) p.Key = name)
            Dim par As New KeyValuePair(Of String, Object)(name, val)
            If intPos < 0 Then mParametros.Add(par) Else mParametros(intPos) = par
        End Sub

        ''' <summary>
        ''' The subreport of that name, made on first use; subreports render in that order.
        ''' </summary>
        Public ReadOnly Property Subreports(ByVal subreportName As String) As ReportDocument
            Get
                ' An unknown name gives a new empty subreport in this stub, whereas Crystal
                ' Reports throws for a subreport name the report does not contain.
                Dim sub1 As ReportDocument = mSubreportes.Find(Function(s) s.mNombre = subreportName)
                If sub1 Is Nothing Then
                    sub1 = New ReportDocument(subreportName)
                    mSubreportes.Add(sub1)
                End If
                Return sub1
            End Get
        End Property

        Public Sub ExportToDisk(ByVal formatType As [Shared].ExportFormatType, ByVal fileName As String)
            Dim strCarpeta As String = Path.GetDirectoryName(fileName)
            If Not String.IsNullOrEmpty(strCarpeta) Then Directory.CreateDirectory(strCarpeta)
            File.WriteAllBytes(fileName, EscribePdf(Renglones()))
        End Sub

        ''' <summary>
        ''' nCopies, collated and the page range are ignored in this stub, which writes the lines
        ''' once, whereas Crystal Reports prints nCopies copies of the pages from startPageN to
        ''' endPageN.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Console.WriteLine("Impresora: " & PrintOptions.PrinterName)
            For Each strRenglon As String In Renglones()
                Console.WriteLine(strRenglon)
            Next
        End Sub

        Private Function Renglones() As List(Of String)
            Dim lista As New List(Of String) From {Titulo}
            For Each par In mParametros
                lista.Add(par.Key & ": " & Texto(par.Value))
            Next
            AgregaDatos(lista)
            For Each sub1 As ReportDocument In mSubreportes
                lista.Add("")
                lista.Add(sub1.mNombre)
                sub1.AgregaDatos(lista)
            Next
            Return lista
        End Function

        Private Sub AgregaDatos(ByVal lista As List(Of String))
            If mDatos Is Nothing Then Exit Sub
            lista.Add(String.Join(" | ", mDatos.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each rw As DataRow In mDatos.Rows
                lista.Add(String.Join(" | ", rw.ItemArray.Select(Function(v) Texto(v))))
            Next
        End Sub

        Private Shared Function Texto(ByVal valor As Object) As String
            If TypeOf valor Is Decimal OrElse TypeOf valor Is Double Then
                Return CDec(valor).ToString("0.00", CultureInfo.InvariantCulture)
            End If
            Return Convert.ToString(valor, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' A PDF 1.4 file: one Courier text page per 64 lines, Latin-1 text.
        ''' </summary>
        Private Shared Function EscribePdf(ByVal lineas As List(Of String)) As Byte()
            Const LineasPorPagina As Integer = 64
            Dim intPaginas As Integer = Math.Max(1, (lineas.Count + LineasPorPagina - 1) \ LineasPorPagina)
            Dim objetos As New List(Of String)
            Dim kids As New StringBuilder
            For p As Integer = 0 To intPaginas - 1
                kids.Append(4 + 2 * p).Append(" 0 R ")
            Next
            objetos.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objetos.Add("<< /Type /Pages /Kids [" & kids.ToString & "] /Count " & intPaginas & " >>")
            objetos.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>")
            For p As Integer = 0 To intPaginas - 1
                Dim cont As New StringBuilder("BT /F1 9 Tf 11 TL 36 760 Td" & vbLf)
                For Each strLinea As String In lineas.Skip(p * LineasPorPagina).Take(LineasPorPagina)
                    cont.Append("(").Append(strLinea.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*").Append(vbLf)
                Next
                cont.Append("ET")
                objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * p) & " 0 R >>")
                objetos.Add("<< /Length " & cont.Length & " >>" & vbLf & "stream" & vbLf & cont.ToString & vbLf & "endstream")
            Next
            Dim pdf As New StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            For i As Integer = 0 To objetos.Count - 1
                posiciones.Add(pdf.Length)
                pdf.Append(i + 1).Append(" 0 obj" & vbLf).Append(objetos(i)).Append(vbLf & "endobj" & vbLf)
            Next
            Dim intXref As Integer = pdf.Length
            pdf.Append("xref" & vbLf & "0 ").Append(objetos.Count + 1).Append(vbLf & "0000000000 65535 f " & vbLf)
            For Each intPos As Integer In posiciones
                pdf.Append(intPos.ToString("0000000000")).Append(" 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size ").Append(objetos.Count + 1).Append(" /Root 1 0 R >>" & vbLf)
            pdf.Append("startxref" & vbLf).Append(intXref).Append(vbLf & "%%EOF" & vbLf)
            Return pdf.ToString.Select(Function(c) If(AscW(c) < 256, CByte(AscW(c)), CByte(63))).ToArray
        End Function
    End Class

    ''' <summary>
    ''' A report class names its embedded .rpt; that name heads the rendered report.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""

        Protected Overrides ReadOnly Property Titulo As String
            Get
                Return ResourceName
            End Get
        End Property
    End Class
End Namespace
