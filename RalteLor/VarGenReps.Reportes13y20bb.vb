' Builds two report tables from order data loaded by LoadOrderQue: a per-employee sales summary
' and a list of payments captured by one cashier. Each function defines its output columns before
' loading, so a failed load still returns an empty table with the expected shape. Both read the
' module-level dtOrderTransactions; the summary also walks dtPOSBEmp, and the payment list
' resolves folios and names through idxOrd and idxEmp. Transactions whose PLU starts with 9 are
' treated as payments and all others as sales, counting only rows that are not 'V' voids and have
' St '1'.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Module VarGenReps

#Region "Ventas por Mesero (Reporte 13)"
    ''' <summary>
    ''' Returns one row per employee with positive sales, holding quantity, amount and percentage of
    ''' the grand total, ranked by amount.
    ''' </summary>
    Public Function CalculaReporte13(Optional ByVal strd As String = "0", Optional ByVal strServerName As String = "localhost", Optional ByVal bolLocal As Boolean = True, Optional ByVal bolBK As Boolean = False, Optional ByVal strBKDate As String = "01012001") As System.Data.DataTable
        Dim rowPosBEmp As Object
        Dim decTotalSin As Decimal, decTotal As Decimal, decCantidad As Decimal
        Dim strEmp As String, objSuma
        Dim tbOrdena As New DataTable
        Dim strOrdena As String = String.Empty
        Dim i As Integer
        tbOrdena.Columns.Add("aOrd", GetType(Integer))
        tbOrdena.Columns.Add("aNom", GetType(String))
        tbOrdena.Columns.Add("aCan", GetType(Decimal))
        tbOrdena.Columns.Add("aImp", GetType(Decimal))
        tbOrdena.Columns.Add("aPor", GetType(Decimal))
        If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then
            Return tbOrdena
        End If

        ' Flag 0 credits sales by PrimaryServer and flag 1 by CurrentServer; the chosen column
        ' name is spliced into the filters below.
        If mFlgRep13AbreOrdena = 0 Then strOrdena = "PrimaryServer"
        If mFlgRep13AbreOrdena = 1 Then strOrdena = "CurrentServer"
        ' Grand sales total used as the percentage denominator; Compute returns DBNull when no row
        ' matches, hence the check.
        objSuma = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")
        If IsDBNull(objSuma) Then
            decTotalSin = 0
        Else
            decTotalSin = CDec(objSuma)
        End If
        For Each rowPosBEmp In dtPOSBEmp.Rows
            strEmp = rowPosBEmp("numEmp").ToString()
            ' Single quotes are doubled so an employee number containing one cannot end the filter
            ' literal; with no wildcard characters, LIKE matches the number exactly.
            objSuma = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT like '9%' AND " & strOrdena & " like '" & Replace(strEmp, "'", "''") & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(objSuma) Then
                decTotal = 0
            Else
                decTotal = CDec(objSuma)
            End If
            objSuma = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU NOT like '9%' AND " & strOrdena & " like '" & Replace(strEmp, "'", "''") & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(objSuma) Then
                decCantidad = 0
            Else
                decCantidad = CDec(objSuma)
            End If
            ' Employees whose total is zero or negative are left out of the report.
            If decTotal > 0 Then
                Dim row As DataRow
                row = tbOrdena.NewRow
                row("aNom") = rowPosBEmp("numEmp") & " " & rowPosBEmp("Short")
                row("aCan") = decCantidad
                row("aImp") = decTotal
                If decTotalSin = 0 Then
                    row("aPor") = 0
                Else
                    ' For example, an employee total of 250 against a grand total of 1000 gives
                    ' 25.
                    row("aPor") = ((decTotal / decTotalSin) * 100)
                End If
                tbOrdena.Rows.Add(row)
            End If
        Next
        tbOrdena.DefaultView.Sort = "aImp DESC"
        ' ToTable copies rows in the view's sorted order, so the loop below can number them by
        ' rank starting at 0.
        tbOrdena = tbOrdena.DefaultView.ToTable
        For i = 0 To tbOrdena.Rows.Count - 1
            tbOrdena.Rows(i)("aOrd") = i
        Next
        Return tbOrdena
    End Function
#End Region

#Region "Captura Pagos (20bb)"
    ''' <summary>
    ''' Lists positive, non-'b' payment lines for cashier mStrCajeroNum; any exception is caught,
    ''' its message goes to mStrRepMsg, and the rows built so far are returned.
    ''' </summary>
    Public Function CalculaReporte20bb(Optional ByVal strd As String = "0", Optional ByVal strServerName As String = "localhost", Optional ByVal bolLocal As Boolean = True, Optional ByVal bolBK As Boolean = False, Optional ByVal strBKDate As String = "01012001") As System.Data.DataTable    ' Captura de Pagos
        Dim tbMovPagosCap As New DataTable
        Dim query As DataRow()
        Dim tbCapturaPay As DataTable
        Dim rowPago As Object
        Dim strWhere As String
        Dim objSuma As Object
        tbMovPagosCap.Columns.Add("aOrd", GetType(Integer))
        tbMovPagosCap.Columns.Add("aFol", GetType(String))
        tbMovPagosCap.Columns.Add("aCta", GetType(String))
        tbMovPagosCap.Columns.Add("aHor", GetType(String))
        tbMovPagosCap.Columns.Add("aDia", GetType(Integer))
        tbMovPagosCap.Columns.Add("aLoc", GetType(String))
        tbMovPagosCap.Columns.Add("aNma", GetType(String))
        tbMovPagosCap.Columns.Add("aCar", GetType(Decimal))
        Try
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then
                Return tbMovPagosCap
            End If
            decRep07TotAbierto = 0
            decRep07TotCobrado = 0
            tbCapturaPay = New DataTable
            ' decRep12TotCobrado sums every payment line for the cashier, including negative
            ' amounts and tender 'b', which the list below excludes.
            objSuma = dtOrderTransactions.Compute("Sum(Amount)", "CurrentServer = '" & Replace(mStrCajeroNum, "'", "''") & "' and Void <> 'V' AND PLU like '9%' AND St = '1'")
            If IsDBNull(objSuma) Then
                decRep12TotCobrado = 0
            Else
                decRep12TotCobrado = CDec(objSuma)
            End If

            strWhere = "CurrentServer = '" & Replace(mStrCajeroNum, "'", "''") & "' AND PLU Like '9%' AND Void <> 'V' AND St = '1' AND Amount > 0 AND TenderCode <> 'b'"
            query = dtOrderTransactions.Select(strWhere, "PLU ASC")
            ' CopyToDataTable throws on an empty array, so with no matches tbCapturaPay stays an
            ' empty table and the loop does nothing.
            If (query.Length > 0) Then
                tbCapturaPay = query.CopyToDataTable()
            End If
            For Each rowPago In tbCapturaPay.Rows
                Dim row As DataRow
                row = tbMovPagosCap.NewRow
                ' The folio comes from the order record keyed by LastTransPointer; when no record
                ' is found aFol stays DBNull.
                If idxOrd.TryGetValue(CStr(rowPago("LastTransPointer")), rwPlu) Then row("aFol") = rwPlu(dtOrderRecs.Columns("Folio10").Ordinal).ToString.Trim
                row("aCta") = rowPago("Order")
                row("aHor") = rowPago("Time")
                ' Takes the two characters at positions 2–3 of Date, so a value beginning 0315
                ' yields day 15.
                row("aDia") = CInt(rowPago("Date").ToString.Substring(2, 2))
                row("aLoc") = rowPago("Location")
                If idxEmp.TryGetValue(CStr(rowPago("PrimaryServer")), rwPlu) Then
                    row("aNma") = rwPlu(1).ToString.Trim
                End If
                row("aCar") = rowPago("Amount")
                tbMovPagosCap.Rows.Add(row)
            Next
            If tbMovPagosCap.Rows.Count > 0 Then
                ' aFol is a string, so folios sort by text: "10" comes before "9".
                tbMovPagosCap.DefaultView.Sort = "aFol ASC"
                tbMovPagosCap = tbMovPagosCap.DefaultView.ToTable
            End If

        Catch ex As Exception
            mStrRepMsg = ex.Message
        End Try
        Return tbMovPagosCap
    End Function
#End Region

End Module
