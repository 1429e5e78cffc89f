' Builds the three sections of a flash sales report from order data that LoadOrderQue loads into
' shared module tables: item sales by PLU prefix, adjustments with tax and tip lines, and receipts
' by tender with cash subtotals. CalculaReporte08a reads dtOrderRecs, dtOrderTransactions and the
' dtPOSBFlash* layout tables, fills dtRep08Sales, dtRep08Adjs and dtRep08Recep, and copies its
' totals into the decRep08* and intRep08* fields. Only the sales table is returned, so callers
' read the other two sections and the totals from the module fields after the call. LoadOrderQue
' must succeed first, and each successful call rebuilds all three tables from scratch.
Partial Module VarGenReps

    ''' <summary>
    ''' Parameters pass straight to LoadOrderQue. The result is an empty table with no columns when
    ''' the load fails, the filtered sales table on success, and whatever dtRep08Sales holds at the
    ''' point of failure when an exception is caught.
    ''' </summary>
    Public Function CalculaReporte08a(Optional ByVal strd As String = "0", Optional ByVal strServerName As String = "localhost", Optional ByVal bolLocal As Boolean = True, Optional ByVal bolBK As Boolean = False, Optional ByVal strBKDate As String = "01012001") As DataTable

        Dim mSalesTmp As DataTable = New DataTable

        ' On a failed load nothing below runs, so the dtRep08* tables and published totals keep
        ' their values from the previous call.
        If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then
            Return mSalesTmp
        End If

        ' Running total of collected receipts, the tender rows plus Otros, shown later as Total
        ' Cobrado.
        Dim decTot As Decimal = 0
        Dim dRenglones As DataRow()
        ' Row counter reused by each section; it is both the aOrd value and the index of the row
        ' just added, which holds only because each section table starts empty.
        Dim intRen As Integer = 0

        ' These are module-level totals, reset on every call so a second run does not add onto the
        ' first or show its cash and dollar figures.
        decMN = 0
        decDllsMN = 0
        decTipoCambio = 0
        decDolares = 0
        decSalesTotal = 0
        decSalesQuanTotal = 0
        decIva = 0
        decPropTarj = 0
        decTotalCambio = 0
        decTotalAbierto = 0
        decAdjTotal = 0
        decRecepTotal = 0
        decSalEfec = 0
        decEntEfec = 0
        decPromVtaCli = 0
        intClientes = 0
        intEntEfec = 0
        intSalEfec = 0
        intNumCuentas = 0

        Dim oTotV As Object
        Dim strSelect As String
        Dim decOtros As Decimal
        Dim decCanOtros As Decimal
        Dim decImporte, decCantidad As Decimal
        Dim dtTmp As DataTable
        Dim drNew As DataRow
        Dim strFiltroOtros As String
        Dim drTmp As DataRow
        Dim dRow, dRenglon As DataRow
        Dim decIvaTmp As Decimal
        Dim decTarifaIVA As Decimal

        Try

            'CONSTRUCCIÓN DE LA TABLA DEL REPORTE 
            dtRep08Sales = New DataTable
            ' The three tables share one column layout, with aPor only in sales, so the same aOrd
            ' renumbering applies to each at the end.
            dtRep08Sales.Columns.Add("aOrd", GetType(Integer))
            dtRep08Sales.Columns.Add("aDes", GetType(String))
            dtRep08Sales.Columns.Add("aPlus", GetType(String))
            dtRep08Sales.Columns.Add("aCan", GetType(Integer))
            dtRep08Sales.Columns.Add("aImp", GetType(Decimal))
            dtRep08Sales.Columns.Add("aImpAnt", GetType(Decimal))
            dtRep08Sales.Columns.Add("aPor", GetType(Decimal))

            dtRep08Adjs = New DataTable
            dtRep08Adjs.Columns.Add("aOrd", GetType(Integer))
            dtRep08Adjs.Columns.Add("aDes", GetType(String))
            dtRep08Adjs.Columns.Add("aPlus", GetType(String))
            dtRep08Adjs.Columns.Add("aCan", GetType(Integer))
            dtRep08Adjs.Columns.Add("aImp", GetType(Decimal))
            dtRep08Adjs.Columns.Add("aImpAnt", GetType(Decimal))

            dtRep08Recep = New DataTable
            dtRep08Recep.Columns.Add("aOrd", GetType(Integer))
            dtRep08Recep.Columns.Add("aDes", GetType(String))
            dtRep08Recep.Columns.Add("aPlus", GetType(String))
            dtRep08Recep.Columns.Add("aCan", GetType(Integer))
            dtRep08Recep.Columns.Add("aImp", GetType(Decimal))
            dtRep08Recep.Columns.Add("aImpAnt", GetType(Decimal))

            'NO. CUENTAS CON VENTA
            strSelect = "Tendered = '1' and LastTransPointer <> '' and Charges <> 0"
            ' Accounts counted as sold are tendered, linked to a transaction chain and carry
            ' nonzero charges.
            dRenglones = dtOrderRecs.Select(strSelect)
            intNumCuentas = dRenglones.Length

            'NO. CUENTAS ABIERTAS
            strSelect = "Tendered = ' ' and LastTransPointer <> ''"
            ' Open accounts have a single-space Tendered flag. This selection must stay right
            ' before the copy below, since dRenglones is what gets imported into dtTmp.
            dRenglones = dtOrderRecs.Select(strSelect)
            intNumCtasAbiertas = dRenglones.Length

            dtTmp = dtOrderRecs.Clone

            For Each drTmp In dRenglones
                dtTmp.ImportRow(drTmp)
            Next

            For Each dRow In dtTmp.Rows

                ' Each open account's transactions are found by joining its RecPointerExt and
                ' RecPointer into the LastTransPointer value the transactions carry.
                strSelect = "LastTransPointer = '" & dRow.Item("RecPointerExt") & dRow.Item("RecPointer") & "'"
                dRenglones = dtOrderTransactions.Select(strSelect)

                For Each dRenglon In dRenglones
                    ' Voided lines, lines with St '0' and lines whose PLU starts with 9 are left
                    ' out of the open total, the same PLU rule used for sales below.
                    If dRenglon.Item("Void") = "V" Or dRenglon.Item("St") = "0" Then
                        Continue For
                    Else
                        If dRenglon.Item("PLU").ToString.StartsWith("9") Then
                            Continue For
                        End If
                    End If

                    decTotalAbierto = decTotalAbierto + dRenglon.Item("Amount")

                    ' The tax code's rate, read from column 1 of its idxTax entry, is a percentage
                    ' added on top of the amount: an amount of 100 at rate 16 adds 100 and then
                    ' 16, so 116 in all. Codes missing from idxTax add no tax.
                    If idxTax.TryGetValue(dRenglon.Item("TaxCode"), rwPlu) Then
                        decTarifaIVA = rwPlu(1)
                    Else
                        decTarifaIVA = 0
                    End If

                    decIvaTmp = dRenglon.Item("Amount") * (decTarifaIVA / 100)

                    decTotalAbierto = decTotalAbierto + decIvaTmp
                Next

            Next

            'CARGOS DE EFECTIVO
            strSelect = "TenderCode = 'b' And St = '1' And Void <> 'V'"
            ' Cash movements use tender code 'b'. A negative amount counts as a cash entry and
            ' anything else, zero included, as a cash exit, so decEntEfec ends at zero or below
            ' and decSalEfec at zero or above.
            dRenglones = dtOrderTransactions.Select(strSelect)

            If dRenglones.Length > 0 Then
                dtTmp = dRenglones.CopyToDataTable
                For Each dRenglon In dtTmp.Rows
                    If dRenglon.Item("Amount") < 0 Then
                        decEntEfec = decEntEfec + dRenglon.Item("Amount")
                        intEntEfec = intEntEfec + 1
                    Else
                        decSalEfec = decSalEfec + dRenglon.Item("Amount")
                        intSalEfec = intSalEfec + 1
                    End If
                Next
            End If

            'VENTAS
            oTotV = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")
            If IsDBNull(oTotV) Then
                decSalesTotal = 0
            Else
                decSalesTotal = oTotV
            End If

            'NO. ARTICULOS VENDIDOS ES LA SUMATORIA DE LOS QUANTITY DE TODOS LOS RENGLONES
            oTotV = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU NOT LIKE '9%' AND Void <> 'V')")
            If IsDBNull(oTotV) Then
                decSalesQuanTotal = 0
            Else
                decSalesQuanTotal = oTotV
            End If

            'TOTAL PROPINAS
            oTotV = dtOrderTransactions.Compute("Sum(Tip)", "Void <> 'V'")
            If IsDBNull(oTotV) Then
                decPropTarj = 0
            Else
                decPropTarj = oTotV
            End If

            'TOTAL CAMBIO
            oTotV = dtOrderRecs.Compute("Sum(Change)", "St = '1'")
            If IsDBNull(oTotV) Then
                decTotalCambio = 0
            Else
                decTotalCambio = oTotV
            End If

            'TOTAL IVA DE VENTAS
            oTotV = dtOrderRecs.Compute("Sum(Tax)", "St = '1'")
            If IsDBNull(oTotV) Then
                decIva = 0
            Else
                decIva = oTotV
            End If

            'NUMERO DE CLIENTES
            oTotV = dtOrderRecs.Compute("Sum(Guests)", "St = '1'")
            If IsDBNull(oTotV) Then
                intClientes = 0
            Else
                intClientes = oTotV
            End If

            ' Average sale per guest, e.g. 1500 of sales over 30 guests gives 50; zero guests
            ' gives 0 instead of a division by zero.
            If intClientes <> 0 Then
                decPromVtaCli = decSalesTotal / intClientes
            Else
                decPromVtaCli = 0
            End If

            ' One report row per entry of the sales layout, keeping its order, description and PLU
            ' prefix.
            For Each drTmp In dtPOSBFlashSales.Rows
                drNew = dtRep08Sales.NewRow
                dtRep08Sales.Rows.Add(drNew)
                dtRep08Sales.Rows(intRen).Item("aOrd") = intRen
                dtRep08Sales.Rows(intRen).Item("aDes") = drTmp.Item("Desc")
                dtRep08Sales.Rows(intRen).Item("aPlus") = drTmp.Item("Plus")
                intRen = intRen + 1
            Next

            'CREA LAS COLUMNAS DE IMPORTE Y CANTIDAD
            For Each drNew In dtRep08Sales.Rows

                ' PLU matching is by prefix, so a transaction counts under every layout row whose
                ' aPlus is a prefix of its PLU: with rows '1' and '12', PLU '125' is added to
                ' both.
                strSelect = "PLU like '" & drNew.Item("aPlus") & "%' "
                dRenglones = dtOrderTransactions.Select(strSelect)

                If dRenglones.Length <> 0 Then

                    dtTmp = dtOrderTransactions.Clone
                    For Each drTmp In dRenglones
                        dtTmp.ImportRow(drTmp)
                    Next

                    ' Line sums skip voided lines and lines with NewDay 'f', but apply no St or
                    ' PLU-9 filter, unlike the sales total.
                    oTotV = dtTmp.Compute("Sum(Amount)", "Void Not Like 'V' AND NewDay Not Like 'f'")
                    If IsDBNull(oTotV) Then
                        decImporte = 0
                    Else
                        decImporte = oTotV
                    End If

                    oTotV = dtTmp.Compute("Sum(Quantity)", "Void Not Like 'V' AND NewDay Not Like 'f'")
                    If IsDBNull(oTotV) Then
                        decCantidad = 0
                    Else
                        decCantidad = oTotV
                    End If

                    drNew.Item("aImp") = decImporte
                    drNew.Item("aCan") = decCantidad

                    If decSalesTotal = 0 Then
                        drNew.Item("aPor") = 0
                    Else
                        ' Share of total sales in percent, e.g. 250 of 1000 gives 25.
                        drNew.Item("aPor") = decImporte / decSalesTotal * 100
                    End If

                End If

            Next

            If dtRep08Sales.Rows.Count > 0 Then
                ' Only rows with a nonzero amount are kept, in layout order; if none qualify the
                ' unfiltered table stays. CopyToDataTable replaces the table object, so earlier
                ' row references no longer belong to dtRep08Sales.
                dRenglones = dtRep08Sales.Select("aImp <> 0", "aOrd ASC")
                If dRenglones.Length > 0 Then
                    dtRep08Sales = dRenglones.CopyToDataTable
                End If
            End If

            'AJUSTES

            intRen = 0
            For Each dRow In dtPOSBFlashAdjustments.Rows
                drNew = dtRep08Adjs.NewRow
                dtRep08Adjs.Rows.Add(drNew)
                dtRep08Adjs.Rows(intRen).Item("aOrd") = intRen
                dtRep08Adjs.Rows(intRen).Item("aDes") = dRow.Item("Desc")
                dtRep08Adjs.Rows(intRen).Item("aPlus") = dRow.Item("Plus")
                ' Amounts start at 0 so rows with no matching transactions still sum and filter as
                ' zero.
                dtRep08Adjs.Rows(intRen).Item("aImp") = 0
                dtRep08Adjs.Rows(intRen).Item("aImpAnt") = 0
                intRen = intRen + 1
            Next

            'CREA LAS COLUMNAS DE IMPORTE Y CANTIDAD
            For Each drNew In dtRep08Adjs.Rows

                strSelect = "PLU like '" & drNew.Item("aPlus") & "%' "
                dRenglones = dtOrderTransactions.Select(strSelect)

                If dRenglones.Length <> 0 Then

                    dtTmp = dtOrderTransactions.Clone
                    For Each dRow In dRenglones
                        dtTmp.ImportRow(dRow)
                    Next

                    oTotV = dtTmp.Compute("Sum(Amount)", "Void Not Like 'V' AND NewDay Not Like 'f'")
                    If IsDBNull(oTotV) Then
                        decImporte = 0
                    Else
                        decImporte = oTotV
                    End If

                    oTotV = dtTmp.Compute("Sum(Quantity)", "Void Not Like 'V' AND NewDay Not Like 'f'")
                    If IsDBNull(oTotV) Then
                        decCantidad = 0
                    Else
                        decCantidad = oTotV
                    End If

                    drNew.Item("aImp") = decImporte
                    drNew.Item("aCan") = decCantidad
                End If

            Next

            'INSERTAR LAS LINEAS TOTALES

            intRen = dtRep08Adjs.Rows.Count + 1
            oTotV = dtRep08Adjs.Compute("Sum(aImp)", Nothing)
            If IsDBNull(oTotV) Then
                decAdjTotal = 0
            Else
                decAdjTotal = oTotV
            End If

            If dtRep08Adjs.Rows.Count > 0 Then

                ' The total row is added before the nonzero filter: when other rows are nonzero it
                ' survives only if the sum is nonzero, and if no row is nonzero the filter leaves
                ' the table, total included, unchanged.
                drNew = dtRep08Adjs.NewRow

                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "    Total Cort/Desc"
                drNew.Item("aImp") = decAdjTotal
                drNew.Item("aImpAnt") = 0
                dtRep08Adjs.Rows.Add(drNew)

                dRenglones = dtRep08Adjs.Select("aImp <> 0", "aOrd ASC")
                If dRenglones.Length > 0 Then
                    dtRep08Adjs = dRenglones.CopyToDataTable
                End If

                intRen = intRen + 1

            End If

            ' The spacer, IVA, tip and IVA+tip rows appear only when tax plus tips is nonzero;
            ' they come after the filter, so a zero IVA or tip line still shows beside a nonzero
            ' one.
            If decIva + decPropTarj <> 0 Then

                drNew = dtRep08Adjs.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = ""
                dtRep08Adjs.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Adjs.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "       IVA"
                drNew.Item("aImp") = decIva
                dtRep08Adjs.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Adjs.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "       PropTarj"
                drNew.Item("aImp") = decPropTarj
                dtRep08Adjs.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Adjs.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "           IVA+Prop"
                drNew.Item("aImp") = decIva + decPropTarj
                dtRep08Adjs.Rows.Add(drNew)
                intRen = intRen + 1

            End If

            ' A trailing blank row is always added, whatever the sections above produced.
            drNew = dtRep08Adjs.NewRow
            drNew.Item("aOrd") = intRen
            drNew.Item("aDes") = ""
            dtRep08Adjs.Rows.Add(drNew)
            intRen = intRen + 1

            'RECEPCIONES

            intRen = 0
            For Each drTmp In dtPOSBFlashReceipts.Rows

                drNew = dtRep08Recep.NewRow
                dtRep08Recep.Rows.Add(drNew)
                dtRep08Recep.Rows(intRen).Item("aOrd") = intRen
                dtRep08Recep.Rows(intRen).Item("aDes") = drTmp.Item("Desc")
                dtRep08Recep.Rows(intRen).Item("aPlus") = drTmp.Item("Plus")

                intRen = intRen + 1

                ' Once the first two receipt rows are in, a Total Efectivo subtotal marked '99999'
                ' is inserted as the third row, e.g. layout rows A, B, C become A, B, Total
                ' Efectivo, C. With fewer than two receipt rows it is never added.
                If intRen = 2 Then
                    drNew = dtRep08Recep.NewRow
                    dtRep08Recep.Rows.Add(drNew)
                    dtRep08Recep.Rows(intRen).Item("aOrd") = intRen
                    dtRep08Recep.Rows(intRen).Item("aDes") = "    Total Efectivo"
                    dtRep08Recep.Rows(intRen).Item("aPlus") = "99999"
                    intRen = intRen + 1
                End If

            Next

            ' strFiltroOtros collects an exclusion for each tender that matched transactions, so
            ' Otros later covers only 9-prefixed PLUs no tender row claimed.
            strFiltroOtros = String.Empty
            For Each drNew In dtRep08Recep.Rows
                ' Rows marked '00000' get no amount and are kept by the final filter regardless.
                If drNew.Item("aPlus") = "00000" Then
                    Continue For
                Else
                    If drNew.Item("aPlus") = "99999" Then
                        ' The subtotal is set when the loop reaches it, so it includes decMN and
                        ' decDllsMN only from tender rows placed before it; a later 91101 or 91102
                        ' row is not reflected here.
                        drNew.Item("aImp") = decMN + decDllsMN
                        Continue For
                    Else
                        strSelect = "PLU like '" & drNew.Item("aPlus") & "%' "
                    End If

                    dRenglones = dtOrderTransactions.Select(strSelect)

                    If dRenglones.Length <> 0 Then

                        dtTmp = dtOrderTransactions.Clone
                        For Each dRenglon In dRenglones
                            dtTmp.ImportRow(dRenglon)
                        Next

                        ' Receipts count only positive amounts and quantities, and skip
                        ' cash-movement code 'b', voided lines and NewDay 'f' lines.
                        oTotV = dtTmp.Compute("Sum(Amount)", "Void Not Like 'V' AND NewDay Not Like 'f' AND Amount > '0' AND TenderCode <> 'b'")
                        If IsDBNull(oTotV) Then
                            decImporte = 0
                        Else
                            decImporte = oTotV
                        End If

                        oTotV = dtTmp.Compute("Sum(Quantity)", "Void Not Like 'V' AND NewDay Not Like 'f' AND Quantity > '0' AND TenderCode <> 'b'")
                        If IsDBNull(oTotV) Then
                            decCantidad = 0
                        Else
                            decCantidad = oTotV
                        End If

                        ' Tender 91101 has the order change added, e.g. 5000 collected with 300 of
                        ' change gives 5300, which also becomes decMN for the cash subtotals.
                        If drNew.Item("aPlus") = "91101" Then
                            drNew.Item("aImp") = decImporte + decTotalCambio
                            decMN = decImporte + decTotalCambio
                            decTot = decTot + (decImporte + decTotalCambio)
                        ElseIf drNew.Item("aPlus") = "91102" Then
                            ' The exchange rate comes from column 3 of this PLU's idxPlus entry.
                            ' Dollars are amount divided by rate, e.g. 1800 / 18 = 100; with no
                            ' rate they are 0.
                            If idxPlus.TryGetValue(drNew.Item("aPlus"), rwPlu) Then
                                decTipoCambio = rwPlu(3)
                            Else
                                decTipoCambio = 0
                            End If
                            drNew.Item("aImp") = decImporte
                            If decTipoCambio <> 0 Then decDolares = decImporte / decTipoCambio
                            ' The 91102 amount, not the dollar figure, feeds the cash subtotals
                            ' through decDllsMN.
                            decDllsMN = decImporte
                            decTot = decTot + decImporte
                        Else
                            drNew.Item("aImp") = decImporte
                            decTot = decTot + decImporte
                        End If

                        drNew.Item("aCan") = decCantidad

                        ' Each exclusion is prepended, e.g. after 91101 then 91102 the tail reads
                        ' AND PLU not like '91102%' AND PLU not like '91101%'.
                        strFiltroOtros = " AND PLU not like '" & drNew.Item("aPlus") & "%' " & strFiltroOtros

                    End If
                End If
            Next

            ' Otros takes non-void 9-prefixed lines outside every matched tender; no NewDay, St or
            ' sign filter applies here.
            strFiltroOtros = "Void <> 'V' AND PLU like '9%' " & strFiltroOtros

            oTotV = dtOrderTransactions.Compute("Sum(Amount)", strFiltroOtros)
            If IsDBNull(oTotV) Then
                decOtros = 0
            Else
                decOtros = oTotV

            End If

            oTotV = dtOrderTransactions.Compute("Sum(Quantity)", strFiltroOtros)
            If IsDBNull(oTotV) Then
                decCanOtros = 0
            Else
                decCanOtros = oTotV
            End If

            ' Cash entries, which are negative, and cash exits are taken out of Otros, e.g. 100 of
            ' other receipts with entries of -50 and exits of 30 gives 100 - 50 - 30 = 20.
            decOtros = (decOtros + decEntEfec) - decSalEfec

            ' Otros reaches the report and decTot only when nonzero.
            If decOtros <> 0 Then

                drNew = dtRep08Recep.NewRow

                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "Otros"
                drNew.Item("aCan") = decCanOtros
                drNew.Item("aImp") = decOtros

                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                decTot = decTot + decOtros

            End If

            drNew = dtRep08Recep.NewRow

            drNew.Item("aOrd") = intRen
            drNew.Item("aDes") = "    Total Cobrado"
            drNew.Item("aImp") = decTot

            dtRep08Recep.Rows.Add(drNew)
            intRen = intRen + 1


            If decIva + decPropTarj <> 0 Then

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "    IVA+Prop"
                drNew.Item("aImp") = decIva + decPropTarj
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "    Venta Total"
                ' Net sale is the collected total minus tax and tips, e.g. 1160 - 160 = 1000.
                drNew.Item("aImp") = decTot - (decIva + decPropTarj)
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

            End If

            'COMPUTA EL TOTAL DE RECEPCIONES

            If dtRep08Recep.Rows.Count > 0 Then

                ' Keeps rows with a positive amount plus '00000' rows, dropping spacers, zero
                ' tenders and a negative Otros or Venta Total; the cash rows below come after this
                ' filter, so they always show.
                dRenglones = dtRep08Recep.Select("aImp > 0 OR aPlus = '00000'", "aOrd ASC")
                If dRenglones.Length > 0 Then
                    dtRep08Recep = dRenglones.CopyToDataTable
                End If

                ' The sum runs over the tender rows and "Otros", not over the 99999, "Total
                ' Cobrado", "IVA+Prop" and "Venta Total" rows.
                oTotV = dtRep08Recep.Compute("Sum(aImp)", "aPlus <> '99999' OR aDes = 'Otros'")
                If IsDBNull(oTotV) Then
                    decRecepTotal = 0
                Else
                    decRecepTotal = oTotV
                End If

            End If

            ' The cash movement block depends on mBolEntSalEfec. Salidas is shown negated, and
            ' Efectivo Neto is cash tenders plus entries minus exits, e.g. 1000 + (-50) - 30 =
            ' 920.
            If mBolEntSalEfec Then

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "Total Efectivo"
                drNew.Item("aImp") = decMN + decDllsMN
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "Entradas Efectivo"
                drNew.Item("aImp") = decEntEfec
                drNew.Item("aCan") = intEntEfec
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "Salidas Efectivo"
                drNew.Item("aImp") = -1 * decSalEfec
                drNew.Item("aCan") = intSalEfec
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

                drNew = dtRep08Recep.NewRow
                drNew.Item("aOrd") = intRen
                drNew.Item("aDes") = "    Efectivo Neto"
                drNew.Item("aImp") = (decMN + decDllsMN) + decEntEfec - decSalEfec
                dtRep08Recep.Rows.Add(drNew)
                intRen = intRen + 1

            End If

            ' Spacer, exchange rate and dollar rows are always appended; rate and dollars stay 0
            ' when no 91102 row matched transactions.
            drNew = dtRep08Recep.NewRow
            drNew.Item("aOrd") = intRen
            dtRep08Recep.Rows.Add(drNew)
            intRen = intRen + 1

            drNew = dtRep08Recep.NewRow
            drNew.Item("aOrd") = intRen
            drNew.Item("aDes") = "Tipo de Cambio"
            drNew.Item("aImp") = decTipoCambio
            dtRep08Recep.Rows.Add(drNew)
            intRen = intRen + 1

            drNew = dtRep08Recep.NewRow
            drNew.Item("aOrd") = intRen
            drNew.Item("aDes") = "Dolares Neto"
            drNew.Item("aImp") = decDolares
            dtRep08Recep.Rows.Add(drNew)
            intRen = intRen + 1

            'ARREGLA EL CAMPO AORD PARA EL DATAVIEW
            For intRenD As Integer = 0 To dtRep08Sales.Rows.Count - 1
                dtRep08Sales.Rows(intRenD).Item("aOrd") = intRenD
            Next

            For intRenD As Integer = 0 To dtRep08Adjs.Rows.Count - 1
                dtRep08Adjs.Rows(intRenD).Item("aOrd") = intRenD
            Next

            For intRenD As Integer = 0 To dtRep08Recep.Rows.Count - 1
                dtRep08Recep.Rows(intRenD).Item("aOrd") = intRenD
            Next

            ' Totals are published only after every section is built, so an exception before this
            ' point leaves the previous published values.
            decRep08TotalIva = decIva
            decRep08PropTarj = decPropTarj
            decRep08SalesQuanTotal = decSalesQuanTotal
            decRep08SalesTotal = decSalesTotal
            decRep08TotalCambio = decTotalCambio
            decRep08TotalAbierto = decTotalAbierto
            decRep08AdjTotal = decAdjTotal
            decRep08RecepTotal = decRecepTotal
            decRep08PromVtaCli = decPromVtaCli
            decRep08SalidaEfe = decSalEfec
            decRep08EntradaEfe = decEntEfec
            intRepFlash05Clientes = intClientes
            intRep08EntEfec = intEntEfec
            intRep08SalEfec = intSalEfec
            decRep08TipoCambio = decTipoCambio
            decRep08Dolares = decDolares
            intRep08Clientes = intClientes
            intRep08NumCtasAbiertas = intNumCtasAbiertas
            intRep08NumCuentas = intNumCuentas

        Catch er As Exception
            ' Errors go to mStrRepMsg instead of being thrown, and the sales table is still
            ' returned as far as it was built.
            mStrRepMsg = er.Message
        End Try

        Return dtRep08Sales

    End Function


End Module
