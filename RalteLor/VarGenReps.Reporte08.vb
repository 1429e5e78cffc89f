Partial Module VarGenReps
#Region "Calulo de Rerportes"

#Region "Calculo de Reporteo Periodos"

    ''' <summary>
    ''' Returns dtRep08Sales, which is also kept in a module field alongside dtRep08Adjs,
    ''' dtRep08Recep and the totals. If LoadOrderQue returns False, it returns a fresh table with no
    ''' columns and leaves the earlier report state untouched. If an exception occurs, the message
    ''' goes to mStrRepMsg and whatever was built so far is returned.
    ''' </summary>
    Public Function CalculaReporte08(Optional ByVal strd As String = "0", Optional ByVal strServerName As String = "localhost", Optional ByVal bolLocal As Boolean = True, Optional ByVal bolBK As Boolean = False, Optional ByVal strBKDate As String = "01012001") As DataTable
        ' Each array pairs slot i with row i of its catalog table (dtPOSBFlashSales, Adjustments
        ' or Receipts), and slot 20 collects unmatched PLUs. The string elements serve as running
        ' sums through implicit numeric conversion, so each catalog is expected to hold at most 20
        ' rows.
        Dim strSales(20) As String
        Dim strQuantity(20) As String
        Dim strImporte(20) As String
        Dim strAnterior(20) As String
        Dim strAdjPlus(20) As String
        Dim strAdjQ(20) As String
        Dim strAdjImp(20) As String
        Dim strAdjAnt(20) As String
        Dim strRecPlus(20) As String
        Dim strRecQ(20) As String
        Dim strRecImp(20) As String
        Dim strRecAnt(20) As String
        Dim strTemp As String

        ' intPlu is the catalog row position during prefix matching and is reset for every
        ' transaction and every catalog scan.
        Dim intPlu As Integer = 0
        Dim dtTempo As New DataTable
        ' blExist records whether a prefix match was found, which decides if the amount falls
        ' through to slot 20.
        Dim blExist As Boolean = False
        ' The parameters are only passed through to LoadOrderQue. A False result ends the
        ' calculation before any total is reset.
        If (LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) = False) Then Return dtTempo
        Try
            '---Inicializa las Variables ----
            decSalesTotal = 0
            ' These module-level accumulators are zeroed on each call, because the loops below add
            ' to them rather than assign.
            decSalesQuanTotal = 0
            decSalesTotalAnt = 0
            decIva = 0
            decPropTarj = 0
            decTotalCambio = 0
            decTotalAbierto = 0
            decAdjTotal = 0
            decRecepTotal = 0
            decSalEfec = 0
            decEntEfec = 0
            decSalEfecAnt = 0
            decEntEfecAnt = 0
            decPromVtaCli = 0
            intClientes = 0
            intEntEfec = 0
            intSalEfec = 0
            intEntEfecAnt = 0
            intSalEfecAnt = 0
            decAdjTotalAnt = 0
            decRecepTotalAnt = 0
            decIvaAnt = 0
            decPropTarjAnt = 0
            intNumCuentas = 0
            '---Consulta los Totales ----
            dtRep08Sales = New DataTable
            ' All three report tables share aOrd/aDes/aPlus/aCan/aImp/aImpAnt. Only the sales
            ' table adds aPor, the percentage of current sales.
            With dtRep08Sales
                .Columns.Add("aOrd", GetType(Integer))
                .Columns.Add("aDes", GetType(String))
                .Columns.Add("aPlus", GetType(String))
                .Columns.Add("aCan", GetType(Integer))
                .Columns.Add("aImp", GetType(Decimal))
                .Columns.Add("aImpAnt", GetType(Decimal))
                .Columns.Add("aPor", GetType(Decimal))
            End With
            dtRep08Adjs = New DataTable
            With dtRep08Adjs
                .Columns.Add("aOrd", GetType(Integer))
                .Columns.Add("aDes", GetType(String))
                .Columns.Add("aPlus", GetType(String))
                .Columns.Add("aCan", GetType(Integer))
                .Columns.Add("aImp", GetType(Decimal))
                .Columns.Add("aImpAnt", GetType(Decimal))

            End With
            dtRep08Recep = New DataTable
            With dtRep08Recep
                .Columns.Add("aOrd", GetType(Integer))
                .Columns.Add("aDes", GetType(String))
                .Columns.Add("aPlus", GetType(String))
                .Columns.Add("aCan", GetType(Integer))
                .Columns.Add("aImp", GetType(Decimal))
                .Columns.Add("aImpAnt", GetType(Decimal))
            End With
            '---- Total de cuentas ----
            Dim strFilter As String = "Tendered = '1' and LastTransPointer <> '' and Charges <> 0"
            ' A closed account is tendered ('1'), linked to transactions and has nonzero charges.
            ' Only the count is kept.
            Dim ardrSela() As DataRow = dtOrderRecs.Select(strFilter)
            intNumCuentas = ardrSela.Length

            ' Open accounts are those whose Tendered is a single blank. They are copied into
            ' dtCuentas so that ardrSela can be reused below.
            strFilter = "Tendered = ' ' and LastTransPointer <> ''"
            ardrSela = dtOrderRecs.Select(strFilter)
            intNumCtasAbiertas = ardrSela.Length
            Dim dtCuentas As DataTable = dtOrderRecs.Clone
            For Each drwCuenta As DataRow In ardrSela
                dtCuentas.ImportRow(drwCuenta)
            Next
            '---- Total de Abierto ----
            For Each drwCtas As DataRow In dtCuentas.Rows
                ' Transactions belong to an account when their LastTransPointer equals
                ' RecPointerExt followed by RecPointer, concatenated as text.
                strFilter = "LastTransPointer = '" & drwCtas.Item("RecPointerExt") & drwCtas.Item("RecPointer") & "'"
                ardrSela = dtOrderTransactions.Select(strFilter)
                For Each drwAbrCtas As DataRow In ardrSela
                    ' Voided lines and previous-period lines (St = "0") are left out of the open
                    ' balance.
                    If drwAbrCtas.Item("Void") = "V" Or drwAbrCtas.Item("St") = "0" Then Continue For
                    ' A PLU starting with "9" is a payment-type line, so its amount is subtracted
                    ' and its tip added back. For example, charges of 300 with a payment line of
                    ' Amount 200 and Tip 20 give 300 - 200 + 20 = 120 open.
                    If drwAbrCtas.Item("PLU").ToString.StartsWith("9") Then
                        decTotalAbierto -= drwAbrCtas.Item("Amount")
                        decTotalAbierto += drwAbrCtas.Item("Tip")
                    Else
                        decTotalAbierto += drwAbrCtas.Item("Amount")
                    End If
                Next
            Next

            '---- Subtotal de Ventas ----
            Dim cto
            ' Current sales are non-voided lines with St = '1' whose PLU does not start with 9.
            ' Compute returns DBNull when no rows match, which each following If turns into 0.
            cto = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")
            If IsDBNull(cto) Then decSalesTotal = 0 Else decSalesTotal = cto
            ' Previous-period sales use NewDay = 'f' instead of St, so the two filters are not
            ' exact complements.
            cto = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND NewDay = 'f')")
            If IsDBNull(cto) Then decSalesTotalAnt = 0 Else decSalesTotalAnt = cto
            ' Quantity applies no period filter, so decSalesQuanTotal covers both periods.
            cto = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU NOT LIKE '9%' AND Void <> 'V')")
            If IsDBNull(cto) Then decSalesQuanTotal = 0 Else decSalesQuanTotal = cto

            '---- Suma de Propinas ----
            cto = dtOrderTransactions.Compute("Sum(Tip)", "Void <> 'V' and NewDay <> 'f' AND St = '1'")
            ' Current tips take non-voided St = '1' lines outside NewDay 'f'. The next Compute
            ' takes the previous-period tips.
            If IsDBNull(cto) Then decPropTarj = 0 Else decPropTarj = cto
            cto = dtOrderTransactions.Compute("Sum(Tip)", "Void <> 'V' and NewDay = 'f'")
            If IsDBNull(cto) Then decPropTarjAnt = 0 Else decPropTarjAnt = cto

            '---- Total del Cambio ----
            cto = dtOrderRecs.Compute("Sum(Change)", "St = '1'")
            ' Change, tax and guests come from order records split by St: '1' is current and '0'
            ' is previous.
            If IsDBNull(cto) Then decTotalCambio = 0 Else decTotalCambio = cto
            cto = dtOrderRecs.Compute("Sum(Change)", "St = '0'")
            If IsDBNull(cto) Then decTotalCambioAnt = 0 Else decTotalCambioAnt = cto
            '---- Total del Iva ----
            cto = dtOrderRecs.Compute("Sum(Tax)", "St = '1'")
            If IsDBNull(cto) Then decIva = 0 Else decIva = cto
            cto = dtOrderRecs.Compute("Sum(Tax)", "St = '0'")
            If IsDBNull(cto) Then decIvaAnt = 0 Else decIvaAnt = cto
            '---- Total de Clientes ----
            cto = dtOrderRecs.Compute("Sum(Guests)", "St = '1'")
            If IsDBNull(cto) Then intClientes = 0 Else intClientes = cto
            '---- Promedio de Ventas por Cliente ----
            If intClientes <> 0 Then
                ' Average sale per guest uses current sales only. For example, 1,500 over 30
                ' guests gives 50, and zero guests gives 0 instead of dividing.
                decPromVtaCli = decSalesTotal / intClientes
            Else
                decPromVtaCli = 0
            End If
            ' A single pass over non-voided transactions feeds the cash movement totals and the
            ' per-PLU buckets.
            For Each drwOP As DataRow In dtOrderTransactions.Rows
                If drwOP.Item("Void") = "V" Then Continue For
                ' TenderCode "b" lines are cash movements. Negative amounts accumulate as entries
                ' (EntEfec) and non-negative ones as withdrawals (SalEfec), and counts are kept
                ' only for the current period.
                If drwOP.Item("TenderCode") = "b" Then
                    If drwOP.Item("NewDay") = "f" Then
                        If drwOP.Item("Amount") < 0 Then
                            decEntEfecAnt = decEntEfecAnt + drwOP.Item("Amount")
                        Else
                            decSalEfecAnt = decSalEfecAnt + drwOP.Item("Amount")
                        End If
                    Else
                        If drwOP.Item("Amount") < 0 Then
                            decEntEfec = decEntEfec + drwOP.Item("Amount")
                            intEntEfec = intEntEfec + 1
                        Else
                            decSalEfec = decSalEfec + drwOP.Item("Amount")
                            intSalEfec = intSalEfec + 1
                        End If
                    End If
                End If

                strTemp = drwOP.Item("PLU")
                intPlu = 0
                blExist = False
                ' A 9-prefixed PLU is matched against both the adjustments catalog and the
                ' receipts catalog, so one line can add to both tables.
                If drwOP.Item("PLU").ToString.StartsWith("9") Then
                    'Salidas de Efectivo
                    For Each drwOPS As DataRow In dtPOSBFlashAdjustments.Rows
                        ' The catalog Plus is recorded at each position scanned. A position beyond
                        ' every match stays Nothing and later shows as 0.
                        strAdjPlus(intPlu) = drwOPS.Item("Plus")
                        ' Matching is by prefix and the first catalog row in table order wins. A
                        ' short Plus such as "9" placed before "91" would therefore absorb every
                        ' 91x line.
                        If strTemp.StartsWith(drwOPS.Item("Plus")) Then
                            If drwOP.Item("NewDay") = "f" Then
                                strAdjAnt(intPlu) += drwOP.Item("Amount")
                            Else
                                strAdjImp(intPlu) += drwOP.Item("Amount")
                                strAdjQ(intPlu) += CInt(drwOP.Item("Quantity"))
                            End If
                            ' Jumping out keeps intPlu at the matched position. Adjustments with
                            ' no match are not tallied anywhere, because no slot-20 fallback
                            ' exists here.
                            GoTo finAjustes
                        End If

                        intPlu += 1
                    Next
finAjustes:
                    ' blExist and intPlu are reset so the receipts scan starts at catalog row 0
                    ' with no match recorded.
                    blExist = False
                    intPlu = 0
                    For Each drwOPS As DataRow In dtPOSBFlashReceipts.Rows
                        strRecPlus(intPlu) = drwOPS.Item("Plus")
                        If strTemp.StartsWith(drwOPS.Item("Plus")) Then
                            If drwOP.Item("NewDay") = "f" Then
                                strRecAnt(intPlu) += drwOP.Item("Amount")
                            Else
                                strRecImp(intPlu) += drwOP.Item("Amount")
                                strRecQ(intPlu) += CInt(drwOP.Item("Quantity"))
                            End If
                            blExist = True
                            GoTo finRecibos
                        End If
                        intPlu += 1
                    Next
finRecibos:
                    ' A 9-prefixed line with no receipt match goes to receipts slot 20 ("Otros")
                    ' in the same period split.
                    If blExist = False Then
                        If drwOP.Item("NewDay") = "f" Then
                            strRecAnt(20) += drwOP.Item("Amount")
                        Else
                            strRecImp(20) += drwOP.Item("Amount")
                            strRecQ(20) += CInt(drwOP.Item("Quantity"))
                        End If
                    End If
                Else
                    ' Sales PLUs are matched by prefix against dtPOSBFlashSales, and unmatched
                    ' ones go to slot 20 after the label.
                    For Each drwOPS As DataRow In dtPOSBFlashSales.Rows
                        strSales(intPlu) = drwOPS.Item("Plus")
                        If strTemp.StartsWith(drwOPS.Item("Plus")) Then
                            If drwOP.Item("NewDay") = "f" Then
                                strAnterior(intPlu) += drwOP.Item("Amount")
                            Else
                                strImporte(intPlu) += drwOP.Item("Amount")
                                strQuantity(intPlu) += CInt(drwOP.Item("Quantity"))
                            End If
                            blExist = True
                            GoTo finVentas
                        End If
                        intPlu += 1
                    Next
finVentas:
                    'If PLU no esta en la lista, se adiciona en PLU Otros
                    If blExist = False Then
                        If drwOP.Item("NewDay") = "f" Then
                            strAnterior(20) += drwOP.Item("Amount")
                        Else
                            strImporte(20) += drwOP.Item("Amount")
                            strQuantity(20) += CInt(drwOP.Item("Quantity"))
                        End If
                    End If
                End If
            Next

            ' One report row is written per catalog row in catalog order, with aOrd equal to the
            ' row position.
            Dim drwRep05Sales As DataRow = dtRep08Sales.NewRow
            '---- Carga de datos a Situacion de Efectivo en Caja ----
            For i As Integer = 0 To dtPOSBFlashSales.Rows.Count - 1
                drwRep05Sales = dtRep08Sales.NewRow
                drwRep05Sales("aOrd") = i
                If IsDBNull(dtPOSBFlashSales.Rows(i).Item("Desc")) Then
                    drwRep05Sales("aDes") = ""
                Else
                    drwRep05Sales("aDes") = dtPOSBFlashSales.Rows(i).Item("Desc")
                End If
                ' aPlus falls back to 0 when no transaction scan reached this position, because
                ' the array slot was never set.
                If IsNothing(strSales(i)) Then
                    drwRep05Sales("aPlus") = 0
                Else
                    drwRep05Sales("aPlus") = strSales(i)
                End If
                If IsNothing(strQuantity(i)) Then
                    drwRep05Sales("aCan") = 0
                Else
                    drwRep05Sales("aCan") = strQuantity(i)
                End If
                If IsNothing(strImporte(i)) Then
                    drwRep05Sales("aImp") = 0
                Else
                    drwRep05Sales("aImp") = strImporte(i)
                End If
                If IsNothing(strAnterior(i)) Then
                    drwRep05Sales("aImpAnt") = 0
                Else
                    drwRep05Sales("aImpAnt") = strAnterior(i)
                End If
                ' aPor is this row's share of current sales. For example, 250 of 1,000 gives 25. A
                ' zero amount or zero total gives 0.
                If strImporte(i) = 0 Or decSalesTotal = 0 Then
                    drwRep05Sales("aPor") = 0
                Else
                    drwRep05Sales("aPor") = (strImporte(i) / decSalesTotal) * 100
                End If
                dtRep08Sales.Rows.Add(drwRep05Sales)
            Next
            '------ Agrega el Plu Otros ID =20
            drwRep05Sales = dtRep08Sales.NewRow
            ' The Otros row's aOrd is the row count plus one, so after 5 catalog rows it gets 6.
            ' Its aPlus is left unset.
            drwRep05Sales("aOrd") = dtRep08Sales.Rows.Count + 1
            drwRep05Sales("aDes") = "Otros"
            If IsNothing(strQuantity(20)) Then
                drwRep05Sales("aCan") = 0
            Else
                drwRep05Sales("aCan") = strQuantity(20)
            End If
            If IsNothing(strImporte(20)) Then
                drwRep05Sales("aImp") = 0
            Else
                drwRep05Sales("aImp") = strImporte(20)
            End If
            If IsNothing(strAnterior(20)) Then
                drwRep05Sales("aImpAnt") = 0
            Else
                drwRep05Sales("aImpAnt") = strAnterior(20)
            End If
            If strImporte(20) = 0 Or decSalesTotal = 0 Then
                drwRep05Sales("aPor") = 0
            Else
                drwRep05Sales("aPor") = (strImporte(20) / decSalesTotal) * 100
            End If
            dtRep08Sales.Rows.Add(drwRep05Sales)
            '-------Adjustments-----
            For i As Integer = 0 To dtPOSBFlashAdjustments.Rows.Count - 1
                ' Adjustment rows follow the same layout without aPor. Their previous-period
                ' amounts come from NewDay 'f' lines.
                drwRep05Sales = dtRep08Adjs.NewRow
                drwRep05Sales("aOrd") = i
                If IsDBNull(dtPOSBFlashAdjustments.Rows(i).Item("Desc")) Then
                    drwRep05Sales("aDes") = ""
                Else
                    drwRep05Sales("aDes") = dtPOSBFlashAdjustments.Rows(i).Item("Desc")
                End If
                If IsNothing(strAdjPlus(i)) Then
                    drwRep05Sales("aPlus") = 0
                Else
                    drwRep05Sales("aPlus") = strAdjPlus(i)
                End If
                If IsNothing(strAdjQ(i)) Then
                    drwRep05Sales("aCan") = 0
                Else
                    drwRep05Sales("aCan") = strAdjQ(i)
                End If
                If IsNothing(strAdjImp(i)) Then
                    drwRep05Sales("aImp") = 0
                Else
                    drwRep05Sales("aImp") = strAdjImp(i)
                End If
                If IsNothing(strAdjAnt(i)) Then
                    drwRep05Sales("aImpAnt") = 0
                Else
                    drwRep05Sales("aImpAnt") = strAdjAnt(i)
                End If
                dtRep08Adjs.Rows.Add(drwRep05Sales)
            Next
            ' The adjustment totals are summed from the report table itself, so they include only
            ' lines that matched a catalog prefix.
            cto = dtRep08Adjs.Compute("Sum(aImp)", Nothing)
            If IsDBNull(cto) Then decAdjTotal = 0 Else decAdjTotal = cto
            cto = dtRep08Adjs.Compute("Sum(aImpAnt)", Nothing)
            If IsDBNull(cto) Then decAdjTotalAnt = 0 Else decAdjTotalAnt = cto
            '------- Receipts -----
            For i As Integer = 0 To dtPOSBFlashReceipts.Rows.Count - 1
                ' Receipt rows are filled from the receipts arrays in catalog order, following the
                ' same layout as adjustments.
                drwRep05Sales = dtRep08Recep.NewRow
                drwRep05Sales("aOrd") = i
                If IsDBNull(dtPOSBFlashReceipts.Rows(i).Item("Desc")) Then
                    drwRep05Sales("aDes") = ""
                Else
                    drwRep05Sales("aDes") = dtPOSBFlashReceipts.Rows(i).Item("Desc")
                End If
                If IsNothing(strRecPlus(i)) Then
                    drwRep05Sales("aPlus") = 0
                Else
                    drwRep05Sales("aPlus") = strRecPlus(i)
                End If
                If IsNothing(strRecQ(i)) Then
                    drwRep05Sales("aCan") = 0
                Else
                    drwRep05Sales("aCan") = strRecQ(i)
                End If
                If IsNothing(strRecImp(i)) Then
                    drwRep05Sales("aImp") = 0
                Else
                    drwRep05Sales("aImp") = strRecImp(i)
                End If
                If IsNothing(strRecAnt(i)) Then
                    drwRep05Sales("aImpAnt") = 0
                Else
                    drwRep05Sales("aImpAnt") = strRecAnt(i)
                End If
                dtRep08Recep.Rows.Add(drwRep05Sales)
            Next
            ' Cash movements are folded into the Otros receipt amount. For example, 100 + (-30
            ' entries) - 20 withdrawals gives 50. The previous-period slot is adjusted the same
            ' way.
            strRecImp(20) = strRecImp(20) + decEntEfec - decSalEfec
            strRecAnt(20) = strRecAnt(20) + decEntEfecAnt - decSalEfecAnt
            ' The Otros receipt row is added only when its current plus previous amounts are
            ' nonzero.
            If (CDbl(strRecImp(20)) + CDbl(strRecAnt(20))) <> 0 Then
                drwRep05Sales = dtRep08Recep.NewRow
                drwRep05Sales("aOrd") = dtRep08Recep.Rows.Count + 1
                drwRep05Sales("aDes") = "Otros"
                If IsNothing(strRecQ(20)) Then
                    drwRep05Sales("aCan") = 0
                Else
                    drwRep05Sales("aCan") = strRecQ(20)
                End If
                If IsNothing(strRecImp(20)) Then
                    drwRep05Sales("aImp") = 0
                Else
                    drwRep05Sales("aImp") = strRecImp(20)
                End If
                If IsNothing(strRecAnt(20)) Then
                    drwRep05Sales("aImpAnt") = 0
                Else
                    drwRep05Sales("aImpAnt") = strRecAnt(20)
                End If
                dtRep08Recep.Rows.Add(drwRep05Sales)
            End If
            '------ Agrega el Cambio -----
            drwRep05Sales = dtRep08Recep.NewRow
            ' Change is appended as its own receipt row with only aImp set. Its aImpAnt stays
            ' null, which Compute's Sum skips.
            drwRep05Sales("aOrd") = dtRep08Recep.Rows.Count + 1
            drwRep05Sales("aDes") = "  Cambio"
            drwRep05Sales("aImp") = decTotalCambio
            dtRep08Recep.Rows.Add(drwRep05Sales)

            ' The receipt total therefore includes Otros, the cash movements folded into it, and
            ' the change row.
            cto = dtRep08Recep.Compute("Sum(aImp)", Nothing)
            If IsDBNull(cto) Then decRecepTotal = 0 Else decRecepTotal = cto
            cto = dtRep08Recep.Compute("Sum(aImpAnt)", Nothing)
            If IsDBNull(cto) Then decRecepTotalAnt = 0 Else decRecepTotalAnt = cto

            decRep08TotalIva = decIva
            decRep08PropTarj = decPropTarj
            decRep08TotalIvaAnt = decIvaAnt
            decRep08PropTarjAnt = decPropTarjAnt
            decRep08SalesQuanTotal = decSalesQuanTotal
            decRep08SalesTotal = decSalesTotal
            decRep08SalesTotalAnt = decSalesTotalAnt
            decRep08TotalCambio = decTotalCambio
            decRep08TotalAbierto = decTotalAbierto
            decRep08AdjTotal = decAdjTotal
            decRep08AdjTotalAnt = decAdjTotalAnt
            decRep08RecepTotal = decRecepTotal
            decRep08RecepTotalAnt = decRecepTotalAnt
            decRep08PromVtaCli = decPromVtaCli
            decRep08SalidaEfe = decSalEfec
            decRep08EntradaEfe = decEntEfec
            decRep08SalidaEfeAnt = decSalEfecAnt
            decRep08EntradaEfeAnt = decEntEfecAnt
            intRepFlash05Clientes = intClientes
            intRep08EntEfec = intEntEfec
            intRep08SalEfec = intSalEfec
            intRep08EntEfecAnt = intEntEfecAnt
            intRep08SalEfecAnt = intSalEfecAnt
            intRep08Clientes = intClientes
            intRep08NumCtasAbiertas = intNumCtasAbiertas
            intRep08NumCuentas = intNumCuentas
        Catch ex As System.Exception
            ' On an error only the message is kept, and fields not yet copied keep their earlier
            ' values.
            mStrRepMsg = ex.Message
        End Try
        ' The return happens even after an error, so callers should check mStrRepMsg.
        Return dtRep08Sales
    End Function

#End Region

#End Region 'Calculo de Reportes

End Module
