Imports System.Globalization
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The POS data the reports read. Each POS table is a DataTable XML file with its schema in the
''' data folder: the order queue N (OrderRecsN.xml, OrderTransactionsN.xml), the masters Plus.xml,
''' Tax.xml and Emp.xml, and the report 05 groups that CnfVta saves (Rep05.xml).
''' </summary>
Public Module VarsSubsFuncs
    Public strServerName As String
    Public mNombreEmpresa As String = ""
    ''' <summary>
    ''' The sales date of the loaded queue, from the Date (MMDDYY) of its first order.
    ''' </summary>
    Public mDatFecOrder As Date = Today
    ''' <summary>
    ''' The exchange rate: the price of PLU 91102.
    ''' </summary>
    Public mTipoCambio As Decimal

    Public dtOrderRecs As New DataTable, dtOrderTransactions As New DataTable, dtPOSBEmp As New DataTable
    Public dtPOSBFlashSales As New DataTable, dtPOSBFlashAdjustments As New DataTable, dtPOSBFlashReceipts As New DataTable
    Public dtSKUdb As New DataTable, dtSKUDec As New DataTable
    Public idxPlus, idxTax, idxEmp, idxOrd As New Dictionary(Of String, DataRow)
    Public rwPlu As DataRow

    ''' <summary>
    ''' Loads order queue strd from the current folder when bolLocal, else from \\strServerName\pos;
    ''' with bolBK, from its subfolder strBKDate. False when the queue's files are missing. Missing
    ''' masters give empty tables, and missing groups give empty Desc/Plus tables.
    ''' </summary>
    Public Function LoadOrderQue(ByVal strd As String, ByVal strServerName As String, ByVal bolLocal As Boolean, ByVal bolBK As Boolean, ByVal strBKDate As String) As Boolean
        Dim strDir As String = If(bolLocal, CurDir(), "\\" & strServerName & "\pos")
        If bolBK Then strDir = Path.Combine(strDir, strBKDate)
        Dim strRecs As String = Path.Combine(strDir, "OrderRecs" & strd & ".xml")
        Dim strTrans As String = Path.Combine(strDir, "OrderTransactions" & strd & ".xml")
        If Not File.Exists(strRecs) OrElse Not File.Exists(strTrans) Then Return False

        dtOrderRecs = LeeTabla(strRecs)
        dtOrderTransactions = LeeTabla(strTrans)
        dtPOSBEmp = LeeTabla(Path.Combine(strDir, "Emp.xml"))
        idxPlus = BuildIndex(LeeTabla(Path.Combine(strDir, "Plus.xml")), 0)
        idxTax = BuildIndex(LeeTabla(Path.Combine(strDir, "Tax.xml")), 0)
        idxEmp = BuildIndex(dtPOSBEmp, 0)
        idxOrd = New Dictionary(Of String, DataRow)
        For Each rw As DataRow In dtOrderRecs.Rows
            idxOrd(rw("RecPointerExt") & rw("RecPointer")) = rw
        Next

        Dim dsGrupos As New DataSet
        Dim strGrupos As String = Path.Combine(strDir, "Rep05.xml")
        If File.Exists(strGrupos) Then dsGrupos.ReadXml(strGrupos)
        dtPOSBFlashSales = TablaGrupo(dsGrupos, "Sales")
        dtPOSBFlashAdjustments = TablaGrupo(dsGrupos, "Adjustments")
        dtPOSBFlashReceipts = TablaGrupo(dsGrupos, "Receipts")

        Dim datFec As Date
        If dtOrderRecs.Rows.Count > 0 AndAlso Date.TryParseExact(dtOrderRecs.Rows(0)("Date").ToString, "MMddyy", CultureInfo.InvariantCulture, DateTimeStyles.None, datFec) Then
            mDatFecOrder = datFec
        Else
            mDatFecOrder = Today
        End If
        If idxPlus.TryGetValue("91102", rwPlu) Then mTipoCambio = CDec(rwPlu(3)) Else mTipoCambio = 0
        Return True
    End Function

    ''' <summary>
    ''' Read through a DataSet, which keeps values made of blanks (an open order's Tendered " ").
    ''' </summary>
    Private Function LeeTabla(ByVal strArchivo As String) As DataTable
        If Not File.Exists(strArchivo) Then Return New DataTable
        Dim ds As New DataSet
        ds.ReadXml(strArchivo)
        Return ds.Tables(0)
    End Function

    Private Function TablaGrupo(ByVal ds As DataSet, ByVal strNombre As String) As DataTable
        If ds.Tables.Contains(strNombre) Then Return ds.Tables(strNombre)
        Dim dt As New DataTable(strNombre)
        dt.Columns.Add("Desc", GetType(String))
        dt.Columns.Add("Plus", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' Indexes the rows by the text of column intCol, untrimmed; a repeated key keeps the last row.
    ''' </summary>
    Public Function BuildIndex(ByVal dt As DataTable, ByVal intCol As Integer) As Dictionary(Of String, DataRow)
        Dim idx As New Dictionary(Of String, DataRow)
        For Each rw As DataRow In dt.Rows
            idx(rw(intCol).ToString) = rw
        Next
        Return idx
    End Function

    Public Function DoComPare(ByVal decA As Decimal, ByVal decB As Decimal) As Integer
        Return Math.Sign(Decimal.Compare(decA, decB))
    End Function

    ''' <summary>
    ''' "*" when every waiter is wanted (mStrMeseroNum "*"), else the server itself.
    ''' </summary>
    Public Function GetMeseroOrAllMeseros(ByVal strServer As String) As String
        If mStrMeseroNum = "*" Then Return "*"
        Return strServer
    End Function

    ''' <summary>
    ''' Column 1 of each SKUdb row is the hex text of a GZip-compressed SKU record whose fields are
    ''' separated by "|": SKU, name, three more, price, UPC, one more and the tax code. The records
    ''' fill dtSKUDec in that column order.
    ''' </summary>
    Public Sub fillSKUDatatable(ByVal dt As DataTable)
        dtSKUDec = New DataTable
        For Each strCol As String In {"SKU", "Nombre", "Campo2", "Campo3", "Campo4", "Precio", "UPC", "Campo7", "Impuesto"}
            dtSKUDec.Columns.Add(strCol, If(strCol = "Precio", GetType(Decimal), GetType(String)))
        Next
        For Each rw As DataRow In dt.Rows
            Dim strHex As String = rw(1).ToString
            Dim bytRec(strHex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To bytRec.Length - 1
                bytRec(i) = Convert.ToByte(strHex.Substring(2 * i, 2), 16)
            Next
            Using sr As New StreamReader(New GZipStream(New MemoryStream(bytRec), CompressionMode.Decompress))
                Dim strCampos() As String = sr.ReadToEnd.Split("|"c)
                Dim rwDec As DataRow = dtSKUDec.NewRow
                For c As Integer = 0 To Math.Min(strCampos.Length, 9) - 1
                    If c = 5 Then rwDec(c) = Decimal.Parse(strCampos(c), CultureInfo.InvariantCulture) Else rwDec(c) = strCampos(c)
                Next
                dtSKUDec.Rows.Add(rwDec)
            End Using
        Next
    End Sub
End Module
