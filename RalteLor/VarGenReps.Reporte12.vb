' Builds the sales report for paid accounts and fills module-level totals that other code reads
' after the call. CalculaReporte12 first calls LoadOrderQue, then filters dtOrderRecs for paid
' accounts into the returned detail table. It sums dtOrderTransactions by PLU prefix into cash,
' card, credit and other payment totals. It totals still-open accounts with their tax and builds
' dtRep12Pagos, a table of payment descriptions and amounts. A blank mStrCajeroNum becomes "*", so
' the report covers every cashier; otherwise the LIKE filters keep one cashier's records.
Partial Module VarGenReps


#Region "Totales de Entégas y Salidas de efectivo del reporte 12 ( Ventas GLOBAL ) "



#End Region


    ''' <summary>
    ''' Every parameter is passed unchanged to LoadOrderQue. The function returns the detail table,
    ''' sorted and numbered, or an empty table with the same columns when LoadOrderQue fails or
    ''' summary mode is on.
    ''' </summary>
    Public Function CalculaReporte12(Optional ByVal strd As String = "0", _
                                     Optional ByVal strServerName As String = "localhost", _
                                     Optional ByVal bolLocal As Boolean = True, _
                                     Optional ByVal bolBK As Boolean = False, _
                                     Optional ByVal strBKDate As String = "01012001") As DataTable


        ' The detail schema is declared here and again in summary mode, so a change to one copy
        ' must be made in the other.
        Dim dt12 As New DataTable
        dt12.Columns.Add("aOrd", GetType(Integer))
        dt12.Columns.Add("aFol", GetType(String))
        dt12.Columns.Add("aCta", GetType(String))
        dt12.Columns.Add("aHor", GetType(String))
        dt12.Columns.Add("aDia", GetType(Integer))
        dt12.Columns.Add("aLoc", GetType(String))
        dt12.Columns.Add("aNma", GetType(String))
        dt12.Columns.Add("aCar", GetType(Decimal))
        dt12.Columns.Add("aCaj", GetType(String))
        dt12.Columns.Add("aNol", GetType(String))
        dt12.Columns.Add("aTnd", GetType(String))

        'Variables para columnas
        Dim decCarVal As Decimal
        Dim decCambio As Decimal


        'Recupera datos
        Try
            ' In the LIKE filters below, "*" acts as a wildcard, so an empty cashier number
            ' selects the records of all cashiers.
            If mStrCajeroNum = "" Then mStrCajeroNum = "*"

            ' This early return comes before the totals are reset, so on failure the module totals
            ' keep the values of the previous run.
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return dt12


            '
            '  SECCION PARA CALCULAR TOTALES DE VENTAS
            '
            decRep12TotCobrado = Nothing
            decRep12TotAbierto = Nothing
            decRep12TotAbiertoIva = Nothing
            decRep12TotIva = Nothing

            ' Assigning Nothing to a Decimal gives 0. The variables decRep12Pesos, decRep12Dolares
            ' and decRep12TC are not reset here, but each is always assigned further down.
            decRep12Tot91 = Nothing : decRep12Tot92 = Nothing : decRep12Tot93 = Nothing : decRep12Tot94 = Nothing
            decRep12Tot95 = Nothing : decRep12Tot96 = Nothing : decRep12Tot97 = Nothing : decRep12Tot98 = Nothing : decRep12Tot99 = Nothing
            decRep12EntEfec = Nothing : decRep12SalEfec = Nothing : decRep12Propinas = Nothing
            intRep12EntEfecCount = 0 : intRep12SalEfecCount = 0


            Dim odr As DataRow(), odt As DataTable
            ' Paid accounts are those with Tendered '1' and non-zero charges; both zero and
            ' blank-tendered accounts are left out of the detail.
            Dim strFilter As String = "Tendered = '1' and Charges <> 0 AND Cashier Like '" & mStrCajeroNum & "'"
            odr = dtOrderRecs.Select(strFilter)

            odt = New DataTable
            ' CopyToDataTable throws on an empty array, so the copy is made only when rows
            ' matched.
            If odr.Length > 0 Then
                odt = odr.CopyToDataTable
            End If
            intRep12Cuentas = odr.Length


            decRep12VtaTotal = Nothing

            ' decCambio and decRep12TotIva are only set inside this block. With no paid accounts,
            ' both stay 0.
            If odt.Rows.Count > 0 Then

                For Each obj In odt.Rows
                    Dim newrow As DataRow = dt12.NewRow()
                    newrow("aFol") = obj("Folio10")
                    newrow("aCta") = obj("Order")
                    newrow("aHor") = obj("Time")
                    ' aDia takes the third and fourth characters of Date, so "0315xxxx" gives 15.
                    ' A Date shorter than four characters throws, and the Catch below handles it.
                    newrow("aDia") = CInt(obj("Date").ToString.Substring(2, 2))
                    newrow("aLoc") = obj("Location")
                    ' rwPlu is a shared row variable, reused as the output of every dictionary
                    ' lookup. When the server is not in idxEmp, aNma stays DBNull.
                    If idxEmp.TryGetValue(obj("PrimaryServer"), rwPlu) Then newrow("aNma") = rwPlu.Item(1).ToString.Trim

                    newrow("aCar") = obj("Charges")
                    ' A Charges value that does not parse leaves decCarVal at 0, so that row adds
                    ' nothing to decRep12VtaTotal even though aCar still receives the raw value.
                    Decimal.TryParse(obj("Charges"), decCarVal)
                    decRep12VtaTotal += decCarVal
                    newrow("aCaj") = obj("Cashier")
                    If idxEmp.TryGetValue(obj("Cashier"), rwPlu) Then newrow("aNol") = rwPlu.Item(1).ToString.Trim
                    newrow("aTnd") = obj("Tendered")
                    dt12.Rows.Add(newrow)
                Next

                Dim dcm As Object
                dcm = odt.Compute("Sum(Change)", "Cashier Like '" & mStrCajeroNum & "'")
                If IsDBNull(dcm) Then
                    decCambio = Nothing
                Else
                    decCambio = dcm
                End If

                dcm = odt.Compute("Sum(Tax)", "Cashier Like '" & mStrCajeroNum & "'")
                If IsDBNull(dcm) Then
                    decRep12TotIva = Nothing
                Else
                    decRep12TotIva = dcm
                End If
            End If


            Dim dcm1 As Object

            ' A LIKE pattern without a wildcard matches only the exact PLU, so this sum covers
            ' only 91101, and the next one only 91102.
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '91101' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Pesos = Nothing
            Else
                decRep12Pesos = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '91102' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Dolares = Nothing
            Else
                decRep12Dolares = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '91%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot91 = Nothing
            Else
                decRep12Tot91 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '92%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot92 = Nothing
            Else
                decRep12Tot92 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '93%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot93 = Nothing
            Else
                decRep12Tot93 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '94%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot94 = Nothing
            Else
                decRep12Tot94 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '95%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot95 = Nothing
            Else
                decRep12Tot95 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '96%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot96 = Nothing
            Else
                decRep12Tot96 = dcm1
            End If
            ' PLUs 9730 and 9710 are taken out of the 97 total because they are summed separately
            ' below as cash out and cash in.
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '97%' AND (PLU NOT LIKE '9730%' AND PLU NOT LIKE '9710%') AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot97 = Nothing
            Else
                decRep12Tot97 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '98%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot98 = Nothing
            Else
                decRep12Tot98 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '99%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Tot99 = Nothing
            Else
                decRep12Tot99 = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '9730%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12SalEfec = Nothing
            Else
                ' The sign is flipped so the cash-out total reads as a positive number: a sum of
                ' -250 is stored as 250.
                decRep12SalEfec = dcm1 * -1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Amount)", "(PLU like '9710%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12EntEfec = Nothing
            Else
                decRep12EntEfec = dcm1
            End If
            ' Tips are summed from the Tip column over every PLU that starts with 9, not from one
            ' tender code.
            dcm1 = dtOrderTransactions.Compute("Sum(Tip)", "(PLU like '9%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                decRep12Propinas = Nothing
            Else
                decRep12Propinas = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU like '9730%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                intRep12SalEfecCount = 0
            Else
                ' Sum(Quantity) is converted to Integer, so the counts are quantities of 9730 and
                ' 9710 lines, not numbers of distinct records.
                intRep12SalEfecCount = dcm1
            End If
            dcm1 = dtOrderTransactions.Compute("Sum(Quantity)", "(PLU like '9710%' AND CurrentServer like '" & mStrCajeroNum & "' AND Void <> 'V' AND St = '1')")
            If IsDBNull(dcm1) Then
                intRep12EntEfecCount = 0
            Else
                intRep12EntEfecCount = dcm1
            End If

            ' Net cash is the 91 total plus change minus tips: 1000 + 50 - 30 gives 1020. With no
            ' paid accounts, decCambio is 0.
            decRep12EfecNet = decRep12Tot91 + decCambio - decRep12Propinas

            If idxPlus.TryGetValue("91102", rwPlu) Then
                ' The exchange rate is read from column 3 of the idxPlus row for PLU 91102.
                decRep12TC = rwPlu(3)
            Else
                decRep12TC = Nothing
            End If
            ' Dollars are converted with that rate: 1700 / 17 gives 100. A missing or zero rate
            ' sets dollars to 0 instead of dividing by zero.
            If decRep12TC <> 0 Then
                decRep12Dolares = decRep12Dolares / decRep12TC
            Else
                decRep12Dolares = Nothing
            End If

            ' Pesos get the same change-and-tips adjustment as net cash, but start from PLU 91101
            ' only.
            decRep12Pesos = decRep12Pesos + decCambio - decRep12Propinas


            If idxEmp.TryGetValue(mStrCajeroNum, rwPlu) Then
                mStrCajeroNol = rwPlu.Item(1).ToString.Trim
            Else
                mStrCajeroNol = ""
            End If

            Dim dcm2 As Object
            ' Summing an empty table yields DBNull, which is mapped to 0.
            dcm2 = dt12.Compute("Sum(aCar)", Nothing)
            If IsDBNull(dcm2) Then
                decRep12TotCobrado = Nothing
            Else
                decRep12TotCobrado = dcm2
            End If




            dt12.DefaultView.Sort = "aFol ASC, aHor ASC"


            ' ToTable stores the sorted order in a new table, so the row positions used for aOrd
            ' follow folio and then time.
            dt12 = dt12.DefaultView.ToTable()

            ' In summary mode the detail rows are dropped and an empty table with the same columns
            ' is returned. Every total above stays set.
            If mBolRep12Resumen Then
                dt12 = New DataTable
                dt12.Columns.Add("aOrd", GetType(Integer))
                dt12.Columns.Add("aFol", GetType(String))
                dt12.Columns.Add("aCta", GetType(String))
                dt12.Columns.Add("aHor", GetType(String))
                dt12.Columns.Add("aDia", GetType(Integer))
                dt12.Columns.Add("aLoc", GetType(String))
                dt12.Columns.Add("aNma", GetType(String))
                dt12.Columns.Add("aCar", GetType(Decimal))
                dt12.Columns.Add("aCaj", GetType(String))
                dt12.Columns.Add("aNol", GetType(String))
                dt12.Columns.Add("aTnd", GetType(String))

            End If

            ' aOrd gets a zero-based position, so the first sorted row is 0.
            For intI As Integer = 0 To dt12.Rows.Count - 1
                dt12.Rows(intI).Item("aOrd") = intI
            Next
            '
            'RESUMEN TOTAL DE IMPORTES NO COBRADOS
            '
            strFilter = "Tendered = ' ' and LastTransPointer <> ''"
            odr = dtOrderRecs.Select(strFilter)



            ' Clone copies only the schema; ImportRow then adds each selected record.
            odt = dtOrderRecs.Clone
            Dim rw As DataRow, rwd As DataRow, rwodr As DataRow
            For Each rw In odr
                odt.ImportRow(rw)
            Next
            Dim decIvaLinea As Decimal, decTasaIva As Decimal
            For Each rwd In odt.Rows
                ' A transaction belongs to an open account when its LastTransPointer equals
                ' RecPointerExt followed by RecPointer.
                strFilter = "LastTransPointer = '" & rwd("RecPointerExt") & rwd("RecPointer") & "'"
                odr = dtOrderTransactions.Select(strFilter)
                For Each rwodr In odr
                    ' Voided lines and lines with St "0" are skipped, the same lines the payment
                    ' sums exclude with Void <> 'V' AND St = '1'.
                    If rwodr("Void") = "V" Or rwodr("St") = "0" Then Continue For
                    ' PLUs starting with 9 are the codes totalled above, so only item lines count
                    ' toward the open amount.
                    If rwodr("PLU").ToString.StartsWith("9") Then Continue For
                    decRep12TotAbierto += rwodr("Amount")

                    If idxTax.TryGetValue(rwodr("TaxCode"), rwPlu) Then
                        ' Column 1 of the idxTax row holds the tax rate as a percentage. A TaxCode
                        ' not in idxTax gives a rate of 0, and so no tax.
                        decTasaIva = CDec(rwPlu(1))
                    Else
                        decTasaIva = Nothing
                    End If
                    ' With an amount of 200 at a rate of 16, the line tax is 200 × 0.16, which
                    ' gives 32.
                    decIvaLinea = (rwodr("Amount") * (decTasaIva / 100))
                    decRep12TotAbiertoIva += decIvaLinea
                Next

            Next

            ' After the loop the open total includes tax, while decRep12TotAbiertoIva still holds
            ' the tax portion on its own.
            decRep12TotAbierto += decRep12TotAbiertoIva


            '
            '   TABLA DE TOTALES DE PAGO
            '

            dtRep12Pagos = New DataTable
            ' dtRep12Pagos is rebuilt on each successful run, one row per payment type, each with
            ' a description and an amount.
            dtRep12Pagos.Columns.Add("aDes", GetType(String))
            dtRep12Pagos.Columns.Add("aCan", GetType(Decimal))

            Dim rwRow As DataRow
            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "TARJETAS"
            rwRow("aCan") = decRep12Tot92
            ' Each payment row is added only when its amount is non-zero, so payment types with no
            ' activity do not appear.
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "CREDITO"
            rwRow("aCan") = decRep12Tot93
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "CORTESIAS"
            rwRow("aCan") = decRep12Tot94
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "SERVICIOS"
            rwRow("aCan") = decRep12Tot95
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "PROPINAS"
            rwRow("aCan") = decRep12Tot96
            ' This PROPINAS row holds the 96 PLU total. The later PROPINAS row holds the Tip
            ' column total instead.
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "CERT ENT/SAL"
            rwRow("aCan") = decRep12Tot97
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "CUARTOS"
            rwRow("aCan") = decRep12Tot98
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "VALES"
            rwRow("aCan") = decRep12Tot99
            If rwRow("aCan") <> 0 Then dtRep12Pagos.Rows.Add(rwRow)


            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = ""
            rwRow("aCan") = 0
            ' A blank row separates the payment types from the tips line, and it is added only
            ' when there are tips to show.
            If decRep12Propinas <> 0 Then dtRep12Pagos.Rows.Add(rwRow)

            rwRow = dtRep12Pagos.NewRow()
            rwRow("aDes") = "PROPINAS"
            rwRow("aCan") = decRep12Propinas
            If decRep12Propinas <> 0 Then dtRep12Pagos.Rows.Add(rwRow)


        Catch exc As Exception
            ' On any exception the message goes to mStrRepMsg, and dt12 is returned as it stood.
            ' The totals may then be only partly updated.
            mStrRepMsg = exc.Message
        End Try

        Return dt12

    End Function

End Module
