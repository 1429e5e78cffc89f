' Builds sales reports from the order tables and keeps the report results in shared public fields.
' CalculaReporte01, CalculaReporte02 and CalculaReporte03 each call LoadOrderQue with their own
' arguments first. If LoadOrderQue returns False they return an empty table that has only its
' columns. Otherwise they read dtOrderTransactions and dtOrderRecs with DataTable Compute/Select
' or LINQ. Each returns detail rows as a DataTable and writes totals and counts into the module's
' fields, so callers read those fields after the call. Option Strict Off is what lets the code do
' arithmetic and comparisons directly on Object cell values.
Option Strict Off
Option Explicit On

Partial Module VarGenReps
    Public arrTipoDesc() As String
    Public arrTipoPlu() As String

#Region "Reporte 01 - Ventas Por Cuenta"
    'Totales
    Public decRep01TotCerrado As Decimal
    Public decRep01TotCerradoIva As Decimal
    ''' <summary>
    ''' Open-account totals, accumulated by CalculaReporte01 from the live transactions of records
    ''' whose Tendered is a single space.
    ''' </summary>
    Public decRep01TotAbierto As Decimal
    Public decRep01TotAbiertoIva As Decimal
    ''' <summary>
    ''' Closed and open account counts, taken from dtOrderRecs row counts.
    ''' </summary>
    Public intRep01NumCtas As Integer
    Public intRep01NumAbiertas As Integer

    ''' <summary>
    ''' Courtesy/discount totals come from PLUs starting with 94, and cancellation totals come from
    ''' voided lines.
    ''' </summary>
    Public decRep01TotCancelaciones As Decimal
    Public decRep01TotalCortDesc As Decimal
    Public intRep01NumCancel As Integer
    Public intRep01NumCortDes As Integer

    ''' <summary>
    ''' When True, the cancellation filter in CalculaReporte01 drops the St = '1' condition, so
    ''' voided lines with any St value are counted.
    ''' </summary>
    Public mBolCanDiasAnt As Boolean = False
#End Region

#Region "Reporte 07 - Ventas Por Mesero"
    Public decRep07TotCobrado As Decimal
    Public decRep07TotAbierto As Decimal
#End Region

    ''' <summary>
    ''' Receives the exception message when a report calculation fails. No function here resets it,
    ''' so it keeps the last error until a caller clears it.
    ''' </summary>
    Public mStrRepMsg As String
    Public mPluDlls As String
    Public mPluMN As String

#Region "Reporte 08 - Ventas Digitales - Duros"
    Public dtRep08Sales As New DataTable, dtRep08Adjs As New DataTable, dtRep08Recep As New DataTable

    Public decRep08SalesTotal As Decimal
    Public decRep08SalesQuanTotal As Decimal
    Public decRep08TotalIva As Decimal
    Public decRep08TotalIvaAnt As Decimal
    Public decRep08TotalAbierto As Decimal
    Public decRep08SalesTotalAnt As Decimal
    Public decRep08PropTarj As Decimal
    Public decRep08PropTarjAnt As Decimal
    Public decRep08TotalCambio As Decimal
    Public decRep08PromVtaCli As Decimal
    Public decRep08AdjTotal As Decimal
    Public decRep08AdjTotalAnt As Decimal
    Public decRep08RecepTotal As Decimal
    Public decRep08RecepTotalAnt As Decimal
    Public decRep08SalidaEfe As Decimal
    Public decRep08EntradaEfe As Decimal
    Public decRep08Dolares As Decimal
    Public decRep08TipoCambio As Decimal
    Public decRep08TotalEfectivoMN As Decimal
    Public decRep08SalidaEfeAnt As Decimal
    Public decRep08EntradaEfeAnt As Decimal
    Public intRepFlash05Clientes As Integer
    Public intRep08EntEfec As Integer
    Public intRep08SalEfec As Integer
    Public intRep08Clientes As Integer
    Public intRep08NumCtasAbiertas As Integer
    Public intRep08NumCuentas As Integer
    Public intRep08EntEfecAnt As Integer
    Public intRep08SalEfecAnt As Integer
#End Region

#Region "Reporte 10 - Ventas Digitales - Datafast"
    Public dtRep10Sales As New DataTable, dtRep10Adjs As New DataTable, dtRep10Recep As New DataTable

    Public decRep10SalesTotal As Decimal
    Public decRep10SalesQuanTotal As Decimal
    Public decRep10TotalIva As Decimal
    Public decRep10TotalAbierto As Decimal
    Public decRep10PropTarj As Decimal
    Public decRep10TotalCambio As Decimal
    Public decRep10PromVtaCli As Decimal
    Public decRep10AdjTotal As Decimal
    Public decRep10RecepTotal As Decimal
    Public decRep10SalidaEfe As Decimal
    Public decRep10EntradaEfe As Decimal
    Public decRep10Dolares As Decimal
    Public decRep10TipoCambio As Decimal
    Public decRep10Xfer As Decimal
    Public intRep10EntEfec As Integer
    Public intRep10SalEfec As Integer
    Public intRep10Clientes As Integer
    Public intRep10NumCtasAbiertas As Integer
    Public decRep10PropTarjAnt As Decimal
    Public decRep10TotalIvaAnt As Decimal
    Public decRep10AdjTotalAnt As Decimal
    Public decRep10RecepTotalAnt As Decimal
    Public decRep10TotalCambioAnt As Decimal
    Public decRep10SalesTotalAnt As Decimal

    Private decSalesTotal As Decimal
    Private decSalesQuanTotal As Decimal
    Private decIva As Decimal
    Private decPropTarj As Decimal
    Private decTotalCambio As Decimal
    Private decTotalAbierto As Decimal
    Private decAdjTotal As Decimal
    Private decRecepTotal As Decimal
    Private decSalEfec As Decimal
    Private decEntEfec As Decimal
    Private decPromVtaCli As Decimal
    Private decDolares As Decimal
    Private decXfer As Decimal
    Private decIvaAnt As Decimal
    Private decPropTarjAnt As Decimal
    Private decAdjTotalAnt As Decimal
    Private decRecepTotalAnt As Decimal
    Private decTotalCambioAnt As Decimal
    Private decSalesTotalAnt As Decimal
    Private decSalEfecAnt As Decimal
    Private decEntEfecAnt As Decimal
    Private decDllsMN As Decimal
    Private decMN As Decimal
    Private decTipoCambio As Decimal
    Private intClientes As Integer
    Private intEntEfec As Integer
    Private intSalEfec As Integer
    Private intNumCtasAbiertas As Integer
    Private intNumCuentas As Integer
    Private intEntEfecAnt As Integer
    Private intSalEfecAnt As Integer
#End Region

#Region "Reporte 12 - Ventas por Mesero POR Tipo de Pago"
    Public dtRep12Pagos As New DataTable
    Public decRep12TotCobrado As Decimal
    Public decRep12TotAbierto As Decimal
    Public decRep12TotAbiertoIva As Decimal
    Public decRep12Tot91 As Decimal
    Public decRep12Tot92 As Decimal
    Public decRep12Tot93 As Decimal
    Public decRep12Tot94 As Decimal
    Public decRep12Tot95 As Decimal
    Public decRep12Tot96 As Decimal
    Public decRep12Tot97 As Decimal
    Public decRep12Tot98 As Decimal
    Public decRep12Tot99 As Decimal
    Public decRep12TotIva As Decimal
    Public decRep12Pesos As Decimal
    Public decRep12Dolares As Decimal
    Public decRep12TC As Decimal
    Public decRep12EfecNet As Decimal
    Public decRep12VtaTotal As Decimal
    Public decRep12EntEfec As Decimal
    Public decRep12SalEfec As Decimal
    Public decRep12Propinas As Decimal
    Public intRep12Cuentas As Integer
    Public intRep12EntEfecCount As Integer
    Public intRep12SalEfecCount As Integer
#End Region

#Region "Reporte-13 Todas las Cuentas"
    Public idxSKUdb As Dictionary(Of String, DataRow)
    Public idxSKUdbAlt As Dictionary(Of String, DataRow)
    Public mCmbSku As String
    Public mBolOtros As Boolean = True
    Public mBolEntSalEfec As Boolean = True
    Public mBolSKUdb As Boolean = False
    Public mBolCanAll As Boolean = False
    Public mFlgRep13AbreOrdena As Integer = 0
#End Region

#Region "Reporte 01 - Ventas Por Cuenta"
    ''' <summary>
    ''' Returns one row per PLU leading digit 1 to 8, with quantity, amount and share of sales, and
    ''' fills the Rep01 totals as a side effect.
    ''' </summary>
    Public Function CalculaReporte01(
            Optional ByVal strd As String = "0",
            Optional ByVal strServerName As String = "localhost",
            Optional ByVal bolLocal As Boolean = True,
            Optional ByVal bolBK As Boolean = False,
            Optional ByVal strBKDate As String = "01012001"
    ) As DataTable

        ' Totals are zeroed before loading, so a failed load or an early exception leaves zeros
        ' instead of the previous run's figures.
        intRep01NumCtas = 0
        intRep01NumAbiertas = 0

        decRep01TotAbierto = 0
        decRep01TotAbiertoIva = 0

        decRep01TotCerrado = 0
        decRep01TotCerradoIva = 0

        decRep01TotalCortDesc = 0
        decRep01TotCancelaciones = 0
        intRep01NumCortDes = 0
        intRep01NumCancel = 0

        ' aOrd holds the leading digit, aNom the PLU name, aCan the quantity, aImp the amount and
        ' aPor the percentage of total sales.
        Dim dt As New DataTable()
        dt.Columns.Add("aOrd", GetType(Integer))
        dt.Columns.Add("aNom", GetType(String))
        dt.Columns.Add("aCan", GetType(Decimal))
        dt.Columns.Add("aImp", GetType(Decimal))
        dt.Columns.Add("aPor", GetType(Decimal))

        Try

            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return dt

            ' The arrays are sized 0 to 8, but only indexes 1 to 8 are used, one per leading PLU
            ' digit.
            Dim decPlusQty(8) As Decimal
            Dim decPlusSum(8) As Decimal
            Dim decTotalVentas As Decimal
            Dim aNewRow As DataRow, aDataRows() As DataRow

            ' Sales total excludes PLUs beginning with 9, voided lines and any St other than '1'.
            ' It is the denominator for aPor.
            Dim res As Object = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")
            If IsDBNull(res) Then
                decTotalVentas = 0
            Else
                decTotalVentas = CDec(res)
            End If

            ' Each pass sums amount and quantity for PLUs whose first character is the digit i,
            ' using the same filters. For example, digit 3 summing 300 against a total of 1200
            ' gives aPor 25.
            For i = 1 To 8
                res = dtOrderTransactions.Compute("Sum(Amount)", "(PLU LIKE '" & i & "%' AND Void <> 'V' AND St = '1')")
                If IsDBNull(res) Then
                    decPlusSum(i) = 0
                Else
                    decPlusSum(i) = CDec(res)
                End If
                res = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU LIKE '" & i & "%' AND Void <> 'V' AND St = '1')")
                If IsDBNull(res) Then
                    decPlusQty(i) = 0
                Else
                    decPlusQty(i) = CDec(res)
                End If

                aNewRow = dt.NewRow
                ' recupera nombre del plu
                If idxPlus.TryGetValue(i.ToString.PadRight(5, " "c), rwPlu) Then
                    aNewRow("aNom") = rwPlu.Item(2).ToString.Trim
                Else ' no encuentra el triplete... lo omite
                    aNewRow("aNom") = i
                    If decPlusQty(i) = 0 Then Continue For
                End If

                aNewRow("aOrd") = i
                aNewRow("aCan") = decPlusQty(i)
                aNewRow("aImp") = decPlusSum(i)
                If decTotalVentas = 0 Then
                    aNewRow("aPor") = 0
                Else
                    aNewRow("aPor") = (decPlusSum(i) / decTotalVentas) * 100
                End If
                dt.Rows.Add(aNewRow)
            Next

            ' total cerrado
            res = dtOrderTransactions.Compute("Sum(Amount)", "PLU NOT LIKE '9%' AND Void <> 'V' AND NewDay = 'f'")

            ' The second total filters on NewDay = 'f' rather than St = '1', so it can differ from
            ' the percentage denominator above.
            If IsDBNull(res) Then
                decTotalVentas = 0
            Else
                decTotalVentas = CDec(res)
            End If
            res = dtOrderRecs.Compute("Sum(Charges)", "St = '1'")
            If IsDBNull(res) Then
                decRep01TotCerrado = 0
            Else
                ' Closed total is the Charges of St = '1' records minus that sales figure. For
                ' example, Charges 1500 and sales 1200 give 300. If no record matches, it stays 0
                ' regardless of sales.
                decRep01TotCerrado = CDec(res - decTotalVentas)
            End If
            ' Closed IVA is the plain sum of Tax over St = '1' records.
            res = dtOrderRecs.Compute("Sum(Tax)", "St = '1'")
            If IsDBNull(res) Then
                decRep01TotCerradoIva = 0
            Else
                decRep01TotCerradoIva = CDec(res)
            End If
            ' total cerrado

            Dim strSelect As String
            Dim drTheRec As DataRow
            Dim decTaxPerc As Decimal, decTaxAmount As Decimal

            ' A closed account needs Tendered = '1', nonzero Charges and a non-empty
            ' LastTransPointer.
            strSelect = "Tendered = '1' and Charges <> 0 and LastTransPointer <> ''"
            aDataRows = dtOrderRecs.Select(strSelect)
            intRep01NumCtas = aDataRows.Length

            ' Open accounts have Tendered equal to one space. This selection is both counted and
            ' then walked below to total the open sales.
            strSelect = "Tendered = ' ' and LastTransPointer <> ''"
            aDataRows = dtOrderRecs.Select(strSelect)
            intRep01NumAbiertas = aDataRows.Length

            ' va a sumar la venta abierta
            Dim dtTemp As DataTable = dtOrderRecs.Clone
            ' The open records are copied into a cloned table and iterated from there, while
            ' aDataRows is reused for each record's transactions.
            For Each dr As DataRow In aDataRows
                dtTemp.ImportRow(dr)
            Next
            For Each theRecRow As DataRow In dtTemp.Rows
                ' Transactions belong to a record when their LastTransPointer equals RecPointerExt
                ' followed by RecPointer, joined as text.
                strSelect = "LastTransPointer = '" & theRecRow("RecPointerExt") & theRecRow("RecPointer") & "'"
                aDataRows = dtOrderTransactions.Select(strSelect)
                For Each drTheRec In aDataRows
                    ' Voided lines and lines with St = "0" are skipped. Unlike the closed totals,
                    ' St values other than "0" and "1" still count here.
                    If Not (drTheRec("Void") = "V" Or drTheRec("St") = "0") Then
                        If Not drTheRec("PLU").ToString.StartsWith("9") Then
                            decRep01TotAbierto = decRep01TotAbierto + drTheRec("Amount")
                            ' Tax percentage is Item(1) of the idxTax row for the line's TaxCode,
                            ' and a code not found means 0%. For example, Amount 200 at 16 gives
                            ' 32 of open IVA.
                            If idxTax.TryGetValue(drTheRec("TaxCode"), rwPlu) Then ' viene como string!!
                                decTaxPerc = CDec(rwPlu.Item(1))
                            Else
                                decTaxPerc = 0
                            End If
                            decTaxAmount = drTheRec("Amount") * (decTaxPerc / 100)
                            decRep01TotAbiertoIva = decRep01TotAbiertoIva + decTaxAmount
                        End If
                    End If
                Next
            Next
            ' va a sumar la venta abierta

            res = dtOrderTransactions.Compute("Sum(Amount)", "PLU LIKE '94%' AND Void <> 'V' AND St = '1'")
            ' Courtesies and discounts are PLUs starting with 94, non-voided, with St = '1'.
            If IsDBNull(res) Then
                decRep01TotalCortDesc = 0
            Else
                decRep01TotalCortDesc = CDec(res)
            End If
            ' Count(PLU) counts lines, not units, while the cancellation count below sums
            ' Quantity.
            res = dtOrderTransactions.Compute("Count(PLU)", "PLU LIKE '94%' AND Void <> 'V' AND St = '1'")
            If IsDBNull(res) Then
                intRep01NumCortDes = 0
            Else
                intRep01NumCortDes = CInt(res)
            End If

            ' se agrega la condicion AND DisplayStatus='1'
            Dim strWhere As String
            ' mBolCanDiasAnt chooses whether cancellations are limited to St = '1'. Both filters
            ' require Void = 'V' and DisplayStatus = '1'.
            If mBolCanDiasAnt Then
                strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND DisplayStatus='1'"
            Else
                strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND St = '1' AND DisplayStatus='1'"
            End If

            res = dtOrderTransactions.Compute("Sum(Amount)", strWhere)

            If IsDBNull(res) Then
                decRep01TotCancelaciones = 0
            Else
                decRep01TotCancelaciones = CDec(res)
            End If
            ' CInt rounds a fractional quantity sum to the nearest integer, with halves going to
            ' the even value, so 2.5 becomes 2.
            res = dtOrderTransactions.Compute("Sum(Quantity)", strWhere)
            If IsDBNull(res) Then
                intRep01NumCancel = 0
            Else
                intRep01NumCancel = CInt(res)
            End If

        Catch ex As Exception
            ' Fields computed before the failure keep their values, later ones stay at zero, and
            ' the rows added so far are still returned.
            mStrRepMsg = ex.Message
        End Try

        Return dt
    End Function
#End Region

#Region "Reporte 02 - Ventas Por Plu"
    ''' <summary>
    ''' Returns sales grouped by exact PLU for the selected waiter, sorted by quantity and numbered
    ''' in that order.
    ''' </summary>
    Public Function CalculaReporte02(
                    Optional ByVal strd As String = "0",
                    Optional ByVal strServerName As String = "localhost",
                    Optional ByVal bolLocal As Boolean = True,
                    Optional ByVal bolBK As Boolean = False,
                    Optional ByVal strBKDate As String = "01012001"
        ) As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("aOrd", GetType(Integer))
        dt.Columns.Add("PLU", GetType(String))
        dt.Columns.Add("aNom", GetType(String))
        dt.Columns.Add("aCan", GetType(Decimal))
        dt.Columns.Add("aImp", GetType(Decimal))
        dt.Columns.Add("aPor", GetType(Decimal))


        Try
            ' If the load fails, the empty table is returned and mStrMeseroNum is left unchanged.
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return dt

            ' condiciones para filtrar los datos
            If mStrMeseroNum = "" Then mStrMeseroNum = "*"
            Dim mTotSum As Decimal

            ' A line is kept when GetMeseroOrAllMeseros of its CurrentServer equals mStrMeseroNum,
            ' which the previous line sets to "*" when empty. It must also be non-9, non-voided
            ' and have St = '1'. Amount and Quantity are then summed per PLU string.
            Dim plusRep02 = From elOrden In dtOrderTransactions.AsEnumerable
                                Where GetMeseroOrAllMeseros(elOrden.Field(Of String)("CurrentServer")) = mStrMeseroNum AndAlso elOrden.Field(Of String)("PLU").StartsWith("9") = False AndAlso elOrden.Field(Of String)("Void") <> "V" AndAlso elOrden.Field(Of String)("St") = "1"
                                Group elOrden By PLU = elOrden.Field(Of String)("PLU") Into pluSum = Sum(elOrden.Field(Of Decimal)("Amount")), pluQuantity = Sum(elOrden.Field(Of Decimal)("Quantity"))

            ' The LINQ query is deferred, so it runs again in each For Each. mTotSum includes
            ' groups with zero quantity, which are left out below, so the printed percentages may
            ' not add up to 100.
            For Each elPlu In plusRep02
                mTotSum += elPlu.pluSum
            Next

            'Generando la tabla destino
            For Each elPlu In plusRep02

                ' Si la cantidad es diferente de cero, se inserta el elemento sino no se inserta. 

                If elPlu.pluQuantity = 0 Then
                    Continue For
                End If
                Dim aNewRow As DataRow = dt.NewRow

                aNewRow("PLU") = elPlu.PLU
                ' recupera nombre del plu
                If idxPlus.TryGetValue(elPlu.PLU, rwPlu) Then
                    aNewRow("aNom") = rwPlu.Item(2)
                Else ' no encuentra el triplete
                    aNewRow("aNom") = String.Empty
                End If

                aNewRow("aCan") = elPlu.pluQuantity
                aNewRow("aImp") = elPlu.pluSum
                If mTotSum = 0 Then
                    aNewRow("aPor") = 0
                Else
                    aNewRow("aPor") = (elPlu.pluSum / mTotSum) * 100
                End If

                dt.Rows.Add(aNewRow)
            Next

            ' ToTable copies the view into a new table in sorted order: quantity descending, then
            ' percentage descending, then name. aOrd is then numbered from 0 in that order.
            dt.DefaultView.Sort = "aCan DESC, aPor DESC, aNom ASC"
            dt = dt.DefaultView.ToTable

            For i = 0 To dt.Rows.Count - 1
                dt.Rows(i).Item("aOrd") = i
            Next

        Catch ex As Exception
            ' On failure, the returned table is whatever dt held at that point, which may be
            ' unsorted and unnumbered.
            mStrRepMsg = ex.Message
        End Try

        Return dt

    End Function


#End Region

#Region "Reporte 03 - Cortesias y Descuentos"
    ''' <summary>
    ''' Lists each courtesy or discount line (PLU starting with 94) with its order, PLU name,
    ''' amount, server and time.
    ''' </summary>
    Public Function CalculaReporte03(
            Optional ByVal strd As String = "0",
                Optional ByVal strServerName As String = "localhost",
                Optional ByVal bolLocal As Boolean = True,
                Optional ByVal bolBK As Boolean = False,
                Optional ByVal strBKDate As String = "01012001"
        ) As DataTable

        Dim dt As New DataTable()
        dt.Columns.Add("aOrd", GetType(Integer))
        dt.Columns.Add("aCta", GetType(String))
        dt.Columns.Add("aPlu", GetType(String))
        dt.Columns.Add("aNpl", GetType(String))
        dt.Columns.Add("aImp", GetType(Decimal))
        dt.Columns.Add("aCaj", GetType(String))
        dt.Columns.Add("aHor", GetType(String))

        Try
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return dt

            Dim strSelect As String, aDataRows As DataRow()
            Dim dtTemp As DataTable

            ' Same filter as the courtesy total in CalculaReporte01, so the row amounts add up to
            ' decRep01TotalCortDesc for the same data.
            strSelect = "PLU LIKE '94%' AND Void <> 'V' AND St = '1'"
            aDataRows = dtOrderTransactions.Select(strSelect)
            dtTemp = dtOrderTransactions.Clone
            For Each dr As DataRow In aDataRows
                dtTemp.ImportRow(dr)
            Next

            For Each theRecRow In dtTemp.Rows
                ' Zero-quantity lines are skipped, and the comparison relies on late binding of
                ' the cell value.
                If theRecRow("Quantity") = 0 Then Continue For
                Dim aNewRow As DataRow = dt.NewRow
                aNewRow("aCta") = theRecRow("Order")
                aNewRow("aPlu") = theRecRow("PLU")
                ' recupera nombre del plu
                If idxPlus.TryGetValue(theRecRow("PLU"), rwPlu) Then
                    aNewRow("aNpl") = rwPlu.Item(2).ToString.Trim
                End If
                aNewRow("aImp") = theRecRow("Amount")
                aNewRow("aCaj") = theRecRow("CurrentServer")
                aNewRow("aHor") = theRecRow("Time")
                dt.Rows.Add(aNewRow)
            Next

            ' aOrd is numbered from 0 in the order Select returned the transactions.
            For x = 0 To dt.Rows.Count - 1
                dt.Rows(x).Item("aOrd") = x
            Next

        Catch ex As Exception
            mStrRepMsg = ex.Message
        End Try

        Return dt

    End Function
#End Region

#Region "Reporte 12 - Ventas POR Mesero Por Tipo de Pago"

    Public mStrCajeroNum As String, mStrCajeroNol As String
    ''' <summary>
    ''' mStrMeseroNum is the waiter filter applied by CalculaReporte02.
    ''' </summary>
    Public mStrMeseroNum As String, mStrMeseroNol As String
    Public mStrGerenteNum As String
    Public mIntCanc As Integer
    Public mBolRep12Resumen As Boolean = False

#End Region

End Module
