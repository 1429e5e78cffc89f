' Builds report 10 for one server, mStrMeseroNum, after LoadOrderQue has filled the shared order
' tables. CalculaReporte10 filters dtOrderTransactions and dtOrderRecs with DataTable.Compute and
' Select. It then walks every transaction row and buckets amounts against the sales, adjustment
' and receipt catalogs held in dtPOSBFlashSales, dtPOSBFlashAdjustments and dtPOSBFlashReceipts.
' The buckets become the module tables dtRep10Sales, dtRep10Adjs and dtRep10Recep, each with a
' current (aImp) and a previous-day (aImpAnt) column. dtRep10Recep ends with a reconciliation of
' sales, adjustments, tax and tips against what was collected, and the scalar results are copied
' into the decRep10 and intRep10 fields at the end.
Partial Module VarGenReps

    ''' <summary>
    ''' The parameters only feed LoadOrderQue. Returns an empty DataTable with no columns when
    ''' loading fails or no server is set, otherwise dtRep10Sales. On an exception the message goes
    ''' to mStrRepMsg and the partly built dtRep10Sales is returned, while the decRep10 fields keep
    ''' their earlier values because their assignments are skipped.
    ''' </summary>
    Public Function CalculaReporte10(Optional strd As String = "0", _
                                     Optional strServerName As String = "localhost", _
                                     Optional bolLocal As Boolean = True, _
                                     Optional bolBK As Boolean = False, _
                                     Optional strBKDate As String = "01012001") As DataTable

        Dim dt As New DataTable
        If LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) = False Then
            Return dt
        End If

        ' These are parallel arrays indexed by catalog row position: slot i accumulates for row i
        ' of the matching dtPOSBFlash table. Slot 20 of the sales arrays collects sales whose PLU
        ' matches no catalog prefix. Values are added into String-typed slots with += on DataRow
        ' values and converted again when report rows are written.
        Dim arrayDescsPlus(20) As String
        Dim arrayCantidadesCan(20) As String
        Dim arrayImportesPlus(20) As String

        ' The Min arrays hold adjustments and the MinRec arrays hold receipts. The Ant arrays take
        ' amounts credited to the previous period, while one quantity array per catalog serves
        ' both periods.
        Dim arrayDescsMin(20) As String
        Dim arrayCantidadesAjsMin(20) As String
        Dim arrayImportesAjsMin(20) As String
        Dim arrayImportesAjsMinAnt(20) As String
        Dim arrayDescsMinRec(20) As String
        Dim arrayCantidadesRecMin(20) As String
        Dim arrayImportesRecMin(20) As String
        Dim arrayImportesRecMinAnt(20) As String

        Dim arrayImportesPlusAnt(20) As String

        Dim bolPluFound As Boolean = False
        Dim intArrayPos As Integer = 0

        ' Every module accumulator is zeroed here so a repeated call does not build on the
        ' previous run, since decXfer, decEntEfec, decTotalAbierto and the counters are only added
        ' to below.
        decSalesTotal = 0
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
        decXfer = 0

        Try

            ' The three report tables are recreated on every call, so earlier results are
            ' discarded even when the function returns early at the server check.
            dtRep10Sales = New DataTable
            dtRep10Sales.Columns.Add("aOrd", GetType(Int32))
            dtRep10Sales.Columns.Add("aDes", GetType(String))
            dtRep10Sales.Columns.Add("aPlus", GetType(String))
            dtRep10Sales.Columns.Add("aCan", GetType(Int32))
            dtRep10Sales.Columns.Add("aImp", GetType(Decimal))
            dtRep10Sales.Columns.Add("aImpAnt", GetType(Decimal))
            dtRep10Sales.Columns.Add("aPor", GetType(Decimal))

            dtRep10Adjs = New DataTable
            dtRep10Adjs.Columns.Add("aOrd", GetType(Int32))
            dtRep10Adjs.Columns.Add("aDes", GetType(String))
            dtRep10Adjs.Columns.Add("aPlus", GetType(String))
            dtRep10Adjs.Columns.Add("aCan", GetType(Int32))
            dtRep10Adjs.Columns.Add("aImp", GetType(Decimal))
            dtRep10Adjs.Columns.Add("aImpAnt", GetType(Decimal))

            dtRep10Recep = New DataTable
            dtRep10Recep.Columns.Add("aOrd", GetType(Int32))
            dtRep10Recep.Columns.Add("aDes", GetType(String))
            dtRep10Recep.Columns.Add("aPlus", GetType(String))
            dtRep10Recep.Columns.Add("aCan", GetType(Int32))
            dtRep10Recep.Columns.Add("aImp", GetType(Decimal))
            dtRep10Recep.Columns.Add("aImpAnt", GetType(Decimal))

            ' Without a server number nothing is computed: the caller gets the empty dt, and the
            ' report tables stay freshly empty.
            If mStrMeseroNum = "" Then
                Return dt
            End If

            Dim obj As Object
            ' This sales figure covers positive, non-void, St '1' lines whose PLU does not start
            ' with 9, where this server is primary or current. Sum yields DBNull when no row
            ' matches, hence the check. It drives aPor and the average per guest, and it is
            ' replaced later by a narrower figure.
            obj = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1' AND (PrimaryServer = '" & mStrMeseroNum & "' OR CurrentServer = '" & mStrMeseroNum & "') AND Amount > '0' ) ")
            If IsDBNull(obj) Then
                decSalesTotal = 0
            Else
                decSalesTotal = CDec(obj)
            End If

            ' Previous-day sales are lines flagged NewDay 'f' with this server as primary; unlike
            ' the current figure, there is no St filter.
            obj = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND NewDay = 'f' AND PrimaryServer = '" & mStrMeseroNum & "')")
            If IsDBNull(obj) Then
                decSalesTotalAnt = 0
            Else
                decSalesTotalAnt = CDec(obj)
            End If

            ' The quantity counts only lines where this server is primary, and it has no filter on
            ' the sign of Amount.
            obj = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1' AND PrimaryServer = '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decSalesQuanTotal = 0
            Else
                decSalesQuanTotal = CDec(obj)
            End If

            ' Tax and change are credited to the cashier who closed the record, while sales follow
            ' the server.
            obj = dtOrderRecs.Compute("Sum(Tax)", "(St = '1' AND Cashier = '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decIva = 0
            Else
                decIva = CDec(obj)
            End If

            obj = dtOrderRecs.Compute("Sum(Change)", "(St = '1' AND Cashier = '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decTotalCambio = 0
            Else
                decTotalCambio = CDec(obj)
            End If

            ' Tips follow CurrentServer, the server holding the line, and are not limited by PLU.
            obj = dtOrderTransactions.Compute("Sum(Tip)", "(Void <> 'V' AND St = '1' AND CurrentServer = '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decPropTarj = 0
            Else
                decPropTarj = CDec(obj)
            End If

            '---------------------------------------------------------------------
            'TOTALES DEL DIA ANTERIOR
            '---------------------------------------------------------------------
            obj = dtOrderRecs.Compute("Sum(Tax)", "(St = '1' AND PrimaryServer = '" & mStrMeseroNum & "' AND Cashier <> '" & mStrMeseroNum & "') ")
            ' The tax for the previous-period column comes from records this server opened as
            ' primary but another cashier closed.
            If IsDBNull(obj) Then
                decIvaAnt = 0
            Else
                decIvaAnt = CDec(obj)
            End If

            obj = dtOrderRecs.Compute("Sum(Change)", "(St = '1' AND PrimaryServer = '" & mStrMeseroNum & "' AND Cashier <> '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decTotalCambioAnt = 0
            Else
                decTotalCambioAnt = CDec(obj)
            End If

            ' The tips for the previous-period column come from lines this server owns as primary
            ' while another server currently holds them.
            obj = dtOrderTransactions.Compute("Sum(Tip)", "(Void <> 'V' AND PrimaryServer = '" & mStrMeseroNum & "' AND CurrentServer <> '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decPropTarjAnt = 0
            Else
                decPropTarjAnt = CDec(obj)
            End If

            '---------------------------------------------------------------------
            'CLIENTES
            '---------------------------------------------------------------------
            obj = dtOrderRecs.Compute("Sum(Guests)", "(St = '1' AND (PrimaryServer = '" & mStrMeseroNum & "' OR Cashier = '" & mStrMeseroNum & "') )")
            ' Guests are summed over records where this server is either primary or cashier; the
            ' value is assigned to an Integer by implicit conversion.
            If IsDBNull(obj) Then
                intClientes = 0
            Else
                intClientes = obj
            End If

            ' This is the average sale per guest. For example, decSalesTotal 1000 over 8 guests
            ' gives 125; the zero check avoids a division by zero when no guests were recorded.
            If intClientes <> 0 Then
                decPromVtaCli = decSalesTotal / intClientes
            Else
                decPromVtaCli = 0
            End If

            '-------------------------------------
            'CTAS ABIERTAS
            '-------------------------------------

            Dim strSel As String
            ' An open account is a record owned by this server that is not tendered (Tendered is a
            ' single space) and already points at a last transaction.
            strSel = "Tendered = ' ' and LastTransPointer <> '' AND PrimaryServer = '" & mStrMeseroNum & "' "
            Dim drra() As DataRow
            Dim dtAbiertas As DataTable
            drra = dtOrderRecs.Select(strSel)
            ' The count is taken before copying. CopyToDataTable is only called when rows exist,
            ' because it throws on an empty sequence.
            intNumCtasAbiertas = drra.Length
            dtAbiertas = New DataTable
            If drra.Length > 0 Then
                dtAbiertas = drra.CopyToDataTable
            End If
            For Each drO As DataRow In dtAbiertas.Rows
                ' A transaction belongs to an open record when its LastTransPointer equals
                ' RecPointerExt followed by RecPointer. For example, 'A' and '0012' would match
                ' 'A0012'.
                strSel = "LastTransPointer = '" & drO("RecPointerExt") & drO("RecPointer") & "' "
                drra = dtOrderTransactions.Select(strSel)
                For Each dr2 As DataRow In drra
                    ' Voided, St '0' and 9-prefixed lines are skipped, which mirrors the
                    ' exclusions used for the sales totals.
                    If dr2("Void") = "V" Or dr2("St") = "0" Then
                        Continue For
                    End If
                    If dr2("PLU").ToString.StartsWith("9") Then
                        Continue For
                    End If

                    decTotalAbierto += dr2("Amount")

                Next dr2
            Next drO
            '-------------------------------------------------------------------------------
            'RECORRER LAS TRANSACCIONES
            '-------------------------------------------------------------------------------

            For Each drO As DataRow In dtOrderTransactions.Rows
                ' This is the main pass. Each non-void line where this server is primary or
                ' current feeds the cash movements, transfers and catalog buckets.
                If drO("Void") = "V" Then
                    Continue For
                End If

                If ((drO("PrimaryServer") = mStrMeseroNum) Or (drO("CurrentServer") = mStrMeseroNum)) = False Then
                    Continue For
                End If

                ' TenderCode 'b' lines are cash movements. Negative amounts count as entries, so
                ' decEntEfec stays negative, and other amounts count as withdrawals, each with its
                ' own counter.
                If drO("TenderCode") = "b" And drO("PrimaryServer") = mStrMeseroNum Then

                    If drO("Amount") < 0 Then
                        decEntEfec += drO("Amount")
                        intEntEfec += 1
                    Else
                        decSalEfec += drO("Amount")
                        intSalEfec += 1
                    End If
                End If
                ' For NewDay 'A' lines, a line moved away from this server lowers decXfer by its
                ' amount and one moved to it raises decXfer; lines where both or neither server
                ' match leave it unchanged. For example, 300 moved out and 120 moved in gives
                ' -180.
                If drO("NewDay") = "A" Then 'VENTAS TRANSFERIDAS
                    If drO("PrimaryServer") = mStrMeseroNum And drO("CurrentServer") <> mStrMeseroNum Then
                        decXfer -= drO("Amount")
                    ElseIf drO("PrimaryServer") <> mStrMeseroNum And drO("CurrentServer") = mStrMeseroNum Then
                        decXfer += drO("Amount")
                    End If
                End If

                '-------------------------------------------------------------
                'VACIAR PLUS Y MINUS
                '-------------------------------------------------------------
                bolPluFound = False
                ' Both values are reset for each line. bolPluFound later decides whether an
                ' unmatched sale falls into the Otros slot.
                intArrayPos = 0

                Dim strPlu As String = drO("PLU")
                ' PLUs starting with 9 are adjustments or receipts and everything else is a sale,
                ' matching the PLU NOT LIKE '9%' filters above. 9-prefixed lines flagged NewDay
                ' 'f' match neither branch and are ignored.
                If strPlu.StartsWith("9") Then
                    '-------------------------------------------------------------
                    'TRATANDOSE DE UN AJUSTE DE PRODUCTOS
                    '-------------------------------------------------------------
                    If drO("CurrentServer") = mStrMeseroNum And drO("NewDay") <> "f" Then
                        ' This branch handles lines this server currently holds that are not
                        ' previous-day lines, so amounts go to the current-period arrays.
                        intArrayPos = 0
                        ' Catalog rows are scanned in order, and the first whose Plus is a prefix
                        ' of the PLU wins; for example, Plus '91' matches PLU '9105'. The GoTo
                        ' leaves the loop like Exit For. arrayDescsMin is filled with each scanned
                        ' Plus up to the match, so positions past it stay Nothing.
                        For Each drPB As DataRow In dtPOSBFlashAdjustments.Rows
                            arrayDescsMin(intArrayPos) = drPB("Plus")

                            If strPlu.StartsWith(drPB("Plus")) Then
                                arrayImportesAjsMin(intArrayPos) += drO("Amount")
                                arrayCantidadesAjsMin(intArrayPos) += drO("Quantity")
                                bolPluFound = True
                                GoTo filled
                            End If
                            intArrayPos += 1
                        Next drPB
filled:
                        '-------------------------------------------------------------
                        'TRATANDOSE DE RECUPERADOS
                        '-------------------------------------------------------------
                        intArrayPos = 0
                        ' The receipt catalog is scanned on its own, so a PLU matching a prefix in
                        ' both catalogs is counted in both tables.
                        For Each drPB As DataRow In dtPOSBFlashReceipts.Rows
                            arrayDescsMinRec(intArrayPos) = drPB("Plus")

                            If strPlu.StartsWith(drPB("Plus")) Then
                                arrayImportesRecMin(intArrayPos) += drO("Amount")
                                arrayCantidadesRecMin(intArrayPos) += drO("Quantity")
                                bolPluFound = True
                                GoTo filledAj
                            End If
                            intArrayPos += 1
                        Next drPB
filledAj:
                    ElseIf drO("PrimaryServer") = mStrMeseroNum And drO("NewDay") <> "f" Then
                        '-------------------------------------------------------------
                        'TRATANDOSE DE UN AJUSTE DE PRODUCTOS
                        '-------------------------------------------------------------
                        intArrayPos = 0
                        ' Here this server is primary but another server holds the line, so
                        ' amounts go to the Ant arrays. Quantities still go to the shared quantity
                        ' arrays, so aCan mixes both periods.
                        For Each drPB As DataRow In dtPOSBFlashAdjustments.Rows
                            arrayDescsMin(intArrayPos) = drPB("Plus")

                            If strPlu.StartsWith(drPB("Plus")) Then
                                arrayImportesAjsMinAnt(intArrayPos) += drO("Amount")
                                arrayCantidadesAjsMin(intArrayPos) += drO("Quantity")
                                bolPluFound = True
                                GoTo filledAjAnt
                            End If
                            intArrayPos += 1
                        Next drPB
filledAjAnt:
                        '-------------------------------------------------------------
                        'TRATANDOSE DE RECUPERADOS
                        '-------------------------------------------------------------
                        intArrayPos = 0
                        ' This loop mirrors the scan above for receipts, and the amounts go to the
                        ' Ant array.
                        For Each drPB As DataRow In dtPOSBFlashReceipts.Rows
                            arrayDescsMinRec(intArrayPos) = drPB("Plus")

                            If strPlu.StartsWith(drPB("Plus")) Then
                                arrayImportesRecMinAnt(intArrayPos) += drO("Amount")
                                arrayCantidadesRecMin(intArrayPos) += drO("Quantity")
                                bolPluFound = True
                                GoTo filledRecAnt
                            End If
                            intArrayPos += 1
                        Next drPB
filledRecAnt:
                    End If
                ElseIf drO("PrimaryServer") = mStrMeseroNum Then
                    ' Sales count only for the primary server, and the scan starts at slot 0 from
                    ' the reset above. NewDay 'f' amounts go to the Ant array and the rest to the
                    ' current array, while both add to arrayCantidadesCan.
                    For Each drPB As DataRow In dtPOSBFlashSales.Rows
                        arrayDescsPlus(intArrayPos) = drPB("Plus")

                        If strPlu.StartsWith(drPB("Plus")) Then
                            If drO("NewDay") = "f" Then
                                arrayImportesPlusAnt(intArrayPos) += drO("Amount")
                                arrayCantidadesCan(intArrayPos) += drO("Quantity")
                            Else
                                arrayImportesPlus(intArrayPos) += drO("Amount")
                                arrayCantidadesCan(intArrayPos) += drO("Quantity")
                            End If
                            bolPluFound = True
                            Exit For
                        End If
                        intArrayPos += 1
                    Next drPB
                    ' When no catalog prefix matched, the line goes to slot 20, which is reported
                    ' as the Otros row.
                    If bolPluFound = False Then
                        If drO("NewDay") = "f" Then
                            arrayImportesPlusAnt(20) += drO("Amount")
                            arrayCantidadesCan(20) += drO("Quantity")
                        Else
                            arrayImportesPlus(20) += drO("Amount")
                            arrayCantidadesCan(20) += drO("Quantity")
                        End If
                    End If
                End If
            Next drO

            Dim dr As DataRow
            dr = dtRep10Sales.NewRow
            ' One report row is written per sales catalog row in catalog order, so aOrd equals the
            ' array slot. Slots the scan never reached are Nothing and are written as 0.
            For dc As Integer = 0 To dtPOSBFlashSales.Rows.Count - 1
                dr = dtRep10Sales.NewRow
                dr("aOrd") = dc

                If IsDBNull(dtPOSBFlashSales.Rows(dc)("Desc")) Then
                    dr("aDes") = ""
                Else
                    dr("aDes") = dtPOSBFlashSales.Rows(dc)("Desc")
                End If

                If IsNothing(arrayDescsPlus(dc)) Then
                    dr("aPlus") = 0
                Else
                    dr("aPlus") = arrayDescsPlus(dc)
                End If
                If IsNothing(arrayCantidadesCan(dc)) Then
                    dr("aCan") = 0
                Else
                    dr("aCan") = CInt(arrayCantidadesCan(dc))
                End If
                If IsNothing(arrayImportesPlus(dc)) Then
                    dr("aImp") = 0
                Else
                    dr("aImp") = arrayImportesPlus(dc)
                End If
                If IsNothing(arrayImportesPlusAnt(dc)) Then
                    dr("aImpAnt") = 0
                Else
                    dr("aImpAnt") = arrayImportesPlusAnt(dc)
                End If
                ' aPor is the item's share of the first sales total; for example, 250 over 1000
                ' gives 25. A zero amount or zero total gives 0 instead of a division.
                If arrayImportesPlus(dc) = 0 Or decSalesTotal = 0 Then
                    dr("aPor") = 0
                Else
                    dr("aPor") = (arrayImportesPlus(dc) / decSalesTotal) * 100
                End If
                dtRep10Sales.Rows.Add(dr)
            Next
            ' The Otros row gets aOrd one past the current row count. For example, 12 catalog rows
            ' numbered 0 to 11 give it aOrd 13, and its aPlus stays DBNull.
            dr = dtRep10Sales.NewRow
            dr("aOrd") = dtRep10Sales.Rows.Count + 1
            dr("aDes") = "Otros"
            If IsNothing(arrayCantidadesCan(20)) Then
                dr("aCan") = 0
            Else
                dr("aCan") = CInt(arrayCantidadesCan(20))
            End If
            If IsNothing(arrayImportesPlus(20)) Then
                dr("aImp") = 0
            Else
                dr("aImp") = arrayImportesPlus(20)
            End If
            If IsNothing(arrayImportesPlusAnt(20)) Then
                dr("aImpAnt") = 0
            Else
                dr("aImpAnt") = arrayImportesPlusAnt(20)
            End If
            If arrayImportesPlus(20) = 0 Or decSalesTotal = 0 Then
                dr("aPor") = 0
            Else
                dr("aPor") = (arrayImportesPlus(20) / decSalesTotal) * 100
            End If
            dtRep10Sales.Rows.Add(dr)


            ' Sales are recomputed with PrimaryServer only and no Amount > 0 filter. This figure,
            ' not the one behind aPor, feeds the total row, the reconciliation and
            ' decRep10SalesTotal.
            obj = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1' AND PrimaryServer = '" & mStrMeseroNum & "') ")
            If IsDBNull(obj) Then
                decSalesTotal = 0
            Else
                decSalesTotal = CDec(obj)
            End If
            Dim decTotSalesPor As Decimal

            ' The total row's aPor is the sum of the item percentages including Otros, so it need
            ' not be 100 when the two sales figures differ.
            obj = dtRep10Sales.Compute("Sum(aPor)", Nothing)
            If IsDBNull(obj) Then
                decTotSalesPor = 0
            Else
                decTotSalesPor = CDec(obj)
            End If

            dr = dtRep10Sales.NewRow
            dr("aOrd") = dtRep10Sales.Rows.Count + 1
            dr("aDes") = "        Total ventas"
            dr("aImp") = decSalesTotal
            dr("aImpAnt") = decSalesTotalAnt
            dr("aPor") = decTotSalesPor
            dtRep10Sales.Rows.Add(dr)


            ' Adjustment rows follow catalog order. A position never reached by a scan falls back
            ' to the catalog's own Plus for aPlus.
            For dc As Integer = 0 To dtPOSBFlashAdjustments.Rows.Count - 1
                dr = dtRep10Adjs.NewRow
                dr("aOrd") = dc

                If IsDBNull(dtPOSBFlashAdjustments.Rows(dc)("Desc")) Then
                    dr("aDes") = ""
                Else
                    dr("aDes") = dtPOSBFlashAdjustments.Rows(dc)("Desc")
                End If

                If IsNothing(arrayDescsMin(dc)) Then
                    dr("aPlus") = dtPOSBFlashAdjustments.Rows(dc)("Plus")
                Else
                    dr("aPlus") = arrayDescsMin(dc)
                End If
                If IsNothing(arrayCantidadesAjsMin(dc)) Then
                    dr("aCan") = 0
                Else
                    dr("aCan") = CInt(arrayCantidadesAjsMin(dc))
                End If
                If IsNothing(arrayImportesAjsMin(dc)) Then
                    dr("aImp") = 0
                Else
                    dr("aImp") = arrayImportesAjsMin(dc)
                End If
                If IsNothing(arrayImportesAjsMinAnt(dc)) Then
                    dr("aImpAnt") = 0
                Else
                    dr("aImpAnt") = arrayImportesAjsMinAnt(dc)
                End If

                dtRep10Adjs.Rows.Add(dr)
            Next

            ' The totals are summed from the rows just added, before the summary row exists, so
            ' the summary is not counted in itself.
            obj = dtRep10Adjs.Compute("Sum(aImp)", Nothing)
            If IsDBNull(obj) Then
                decAdjTotal = 0
            Else
                decAdjTotal = CDec(obj)
            End If
            obj = dtRep10Adjs.Compute("Sum(aImpAnt)", Nothing)
            If IsDBNull(obj) Then
                decAdjTotalAnt = 0
            Else
                decAdjTotalAnt = CDec(obj)
            End If

            ' The Ajustes row is only added when both periods together are nonzero. For example,
            ' 50 current and -50 previous also suppress it.
            If decAdjTotal + decAdjTotalAnt <> 0 Then
                dr = dtRep10Adjs.NewRow
                dr("aOrd") = dtRep10Adjs.Rows.Count + 1
                dr("aDes") = "             Ajustes"
                dr("aImp") = decAdjTotal
                dr("aImpAnt") = decAdjTotalAnt
                dtRep10Adjs.Rows.Add(dr)
            End If

            ' Receipt rows follow catalog order, using the same fallback for aPlus as the
            ' adjustments.
            For dc As Integer = 0 To dtPOSBFlashReceipts.Rows.Count - 1
                dr = dtRep10Recep.NewRow
                dr("aOrd") = dc

                If IsDBNull(dtPOSBFlashReceipts.Rows(dc)("Desc")) Then
                    dr("aDes") = ""
                Else
                    dr("aDes") = dtPOSBFlashReceipts.Rows(dc)("Desc")
                End If

                If IsNothing(arrayDescsMinRec(dc)) Then
                    dr("aPlus") = dtPOSBFlashReceipts.Rows(dc)("Plus")
                Else
                    dr("aPlus") = arrayDescsMinRec(dc)
                End If
                If IsNothing(arrayCantidadesRecMin(dc)) Then
                    dr("aCan") = 0
                Else
                    dr("aCan") = CInt(arrayCantidadesRecMin(dc))
                End If
                If IsNothing(arrayImportesRecMin(dc)) Then
                    dr("aImp") = 0
                Else
                    dr("aImp") = arrayImportesRecMin(dc)
                End If

                If IsNothing(arrayImportesRecMinAnt(dc)) Then
                    dr("aImpAnt") = 0
                Else
                    dr("aImpAnt") = arrayImportesRecMinAnt(dc)
                End If

                dtRep10Recep.Rows.Add(dr)
            Next
            ' Change is recomputed with the earlier filters: previous period where this server is
            ' primary and another cashier closed, then current where this server is cashier.
            obj = dtOrderRecs.Compute("Sum(Change)", "(St = '1' AND St = '1' AND PrimaryServer = '" & mStrMeseroNum & "' AND Cashier <> '" & mStrMeseroNum & "' ) ")
            If IsDBNull(obj) Then
                decTotalCambioAnt = 0
            Else
                decTotalCambioAnt = CDec(obj)
            End If

            obj = dtOrderRecs.Compute("Sum(Change)", "(St = '1' AND St = '1' AND Cashier = '" & mStrMeseroNum & "' ) ")
            If IsDBNull(obj) Then
                decTotalCambio = 0
            Else
                decTotalCambio = CDec(obj)
            End If
            ' The change row is only added when the receipt catalog produced rows. It is included
            ' in the Cobrado sums that follow.
            If dtRep10Recep.Rows.Count > 0 Then
                dr = dtRep10Recep.NewRow
                dr("aOrd") = dtRep10Recep.Rows.Count + 1
                dr("aDes") = "Otros (Cambio)"
                dr("aImp") = decTotalCambio
                dr("aImpAnt") = decTotalCambioAnt
                dtRep10Recep.Rows.Add(dr)
            End If
            obj = dtRep10Recep.Compute("Sum(aImp)", Nothing)
            If IsDBNull(obj) Then
                decRecepTotal = 0
            Else
                decRecepTotal = CDec(obj)
            End If

            obj = dtRep10Recep.Compute("Sum(aImpAnt)", Nothing)
            If IsDBNull(obj) Then
                decRecepTotalAnt = 0
            Else
                decRecepTotalAnt = CDec(obj)
            End If
            ' mdecRecepTotalAnt is cleared first and set only when the Cobrado row is written, so
            ' it stays 0 when both periods sum to zero.
            mdecRecepTotalAnt = 0
            If decRecepTotal + decRecepTotalAnt <> 0 Then
                dr = dtRep10Recep.NewRow
                dr("aOrd") = dtRep10Recep.Rows.Count + 1
                dr("aDes") = "             Cobrado"
                dr("aImp") = decRecepTotal
                dr("aImpAnt") = decRecepTotalAnt
                mdecRecepTotalAnt = decRecepTotalAnt
                dtRep10Recep.Rows.Add(dr)
            End If

            ' An empty row with all columns DBNull separates the receipts from the reconciliation
            ' block.
            dr = dtRep10Recep.NewRow
            dtRep10Recep.Rows.Add(dr)

            ' The reconciliation rows use the recomputed sales total and the adjustment totals.
            ' For example, sales 1000 and adjustments 50 make the net row 950.
            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Tot Ventas  +"
            dr("aImp") = decSalesTotal
            dr("aImpAnt") = decSalesTotalAnt
            dtRep10Recep.Rows.Add(dr)

            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Ajustes     -"
            dr("aImp") = decAdjTotal
            dr("aImpAnt") = decAdjTotalAnt
            dtRep10Recep.Rows.Add(dr)

            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Vtas netas   "
            dr("aImp") = decSalesTotal - decAdjTotal
            dr("aImpAnt") = decSalesTotalAnt - decAdjTotalAnt
            dtRep10Recep.Rows.Add(dr)

            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Iva+Prop    +"
            ' Tax and tips are shown together. mdecPropTarjAnt then exposes the previous-period
            ' tips in a module field.
            dr("aImp") = decIva + decPropTarj
            dr("aImpAnt") = decIvaAnt + decPropTarjAnt
            dtRep10Recep.Rows.Add(dr)
            mdecPropTarjAnt = decPropTarjAnt
            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Total Debe"
            ' Total Debe is net sales plus tax and tips. For example, 950 + 160 + 40 gives 1150.
            dr("aImp") = decSalesTotal - decAdjTotal + (decIva + decPropTarj)
            dr("aImpAnt") = decSalesTotalAnt - decAdjTotalAnt + (decIvaAnt + decPropTarjAnt)
            dtRep10Recep.Rows.Add(dr)

            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "          Cobrado"
            dr("aImp") = decRecepTotal
            dr("aImpAnt") = decRecepTotalAnt
            dtRep10Recep.Rows.Add(dr)

            dr = dtRep10Recep.NewRow
            dr("aOrd") = dtRep10Recep.Rows.Count + 1
            dr("aDes") = "             *"
            ' The starred row is the current-period gap between what is owed and what was
            ' collected. For example, 1150 owed and 1100 collected gives 50; it has no aImpAnt
            ' value.
            dr("aImp") = decSalesTotal - decAdjTotal + (decIva + decPropTarj) - decRecepTotal
            dtRep10Recep.Rows.Add(dr)

            ' Results reach the decRep10 and intRep10 fields only after every table is built.
            ' decDolares and decTipoCambio are copied as they stand, because this function neither
            ' resets nor computes them.
            decRep10SalesTotal = decSalesTotal
            decRep10SalesQuanTotal = decSalesQuanTotal
            decRep10TotalIva = decIva
            decRep10TotalAbierto = decTotalAbierto
            decRep10PropTarj = decPropTarj
            decRep10TotalCambio = decTotalCambio
            decRep10PromVtaCli = decPromVtaCli

            decRep10AdjTotal = decAdjTotal
            decRep10RecepTotal = decRecepTotal

            decRep10SalidaEfe = decSalEfec
            decRep10EntradaEfe = decEntEfec
            decRep10Dolares = decDolares
            decRep10TipoCambio = decTipoCambio
            decRep10Xfer = decXfer
            intRep10EntEfec = intEntEfec
            intRep10SalEfec = intSalEfec
            intRep10Clientes = intClientes
            intRep10NumCtasAbiertas = intNumCtasAbiertas
            decRep10PropTarjAnt = decPropTarjAnt

            decRep10TotalIvaAnt = decIvaAnt
            decRep10AdjTotalAnt = decAdjTotalAnt
            decRep10RecepTotalAnt = decRecepTotalAnt
            decRep10TotalCambioAnt = decTotalCambioAnt
            decRep10SalesTotalAnt = decSalesTotalAnt
        Catch ex As Exception
            ' The exception is not rethrown; only its message is kept, and execution falls through
            ' to return dtRep10Sales.
            mStrRepMsg = ex.Message
        End Try

        ' The sales table returned here holds the catalog rows, Otros and the total row. The
        ' adjustment and receipt tables are reached through their module fields.
        Return dtRep10Sales
    End Function

End Module
