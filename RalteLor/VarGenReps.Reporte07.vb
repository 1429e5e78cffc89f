' Builds a report table of orders. Closed orders that have charges come first, followed by open
' orders whose current sale comes from their transaction lines. It needs LoadOrderQue to succeed
' first, because it then reads the shared tables dtOrderRecs, dtOrderTransactions and idxEmp.
' Along the way it writes the module totals decRep07TotCobrado and decRep07TotAbierto, and it
' records any error in mStrRepMsg. The rows are sorted by folio and time, then numbered.
Partial Module VarGenReps
    Public Function CalculaReporte07(Optional ByVal strd As String = "0", Optional ByVal strServerName As String = "localhost", Optional ByVal bolLocal As Boolean = True, Optional ByVal bolBK As Boolean = False, Optional ByVal strBKDate As String = "01012001") As DataTable
        Dim dtOrds As New DataTable
        With dtOrds
            .Columns.Add("aOrd", GetType(Integer))
            .Columns.Add("aFol", GetType(String))
            .Columns.Add("aCta", GetType(String))
            .Columns.Add("aHor", GetType(String))
            .Columns.Add("aDia", GetType(Integer))
            .Columns.Add("aLoc", GetType(String))
            .Columns.Add("aNma", GetType(String))
            .Columns.Add("aCar", GetType(Decimal))
            .Columns.Add("aCaj", GetType(String))
            .Columns.Add("aNol", GetType(String))
            .Columns.Add("aTnd", GetType(String))
            .Columns.Add("aPer", GetType(Integer))
        End With

        Dim decVentaActual As Decimal
        Dim dtView As DataTable
        Dim adrw() As DataRow
        Dim objResult As Object
        Dim strSql As String
        Dim objItem As Object
        Dim drCobrada As DataRow
        Dim drAbierta As DataRow
        Dim drCuenta As DataRow
        Dim dtrLast As DataRow
        Dim intI As Integer
        Try
            ' On a failed load, the empty table with its columns is returned, and both totals keep
            ' whatever values they had before.
            If (Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate)) Then Return dtOrds
            decRep07TotAbierto = 0
            decRep07TotCobrado = 0

            'Obtiene la venta de ordenes pagadas
            objResult = dtOrderRecs.Compute("Sum(Charges)", "St = '1'")
            ' Compute returns DBNull when no row has St = '1', so the total falls back to zero.
            If IsDBNull(objResult) Then
                decRep07TotCobrado = 0
            Else
                decRep07TotCobrado = objResult
            End If

            'Recorre ordenes cerradas para incluirlas
            strSql = "Tendered = '1' and Charges <> 0"
            adrw = dtOrderRecs.Select(strSql)
            dtView = New DataTable
            ' CopyToDataTable throws on an empty array, so with no matches dtView stays an empty
            ' table and the loop is skipped.
            If adrw.Length > 0 Then dtView = adrw.CopyToDataTable
            For Each objItem In dtView.Rows
                drCobrada = dtOrds.NewRow
                drCobrada("aFol") = objItem("Folio10")
                drCobrada("aCta") = objItem("Order")
                drCobrada("aHor") = objItem("Time")
                ' Takes the two characters at positions 2 and 3 of the date text, so "0315" gives
                ' 15. Shorter or non-numeric text throws, and the Catch below handles it.
                drCobrada("aDia") = CInt(objItem("Date").ToString.Substring(2, 2))
                drCobrada("aLoc") = objItem("Location")

                ' When no employee matches, aNma is left null.
                If (idxEmp.TryGetValue(objItem("PrimaryServer"), rwPlu)) Then
                    drCobrada("aNma") = rwPlu(1).ToString.Trim
                End If

                drCobrada("aCar") = objItem("Charges")
                drCobrada("aCaj") = objItem("Cashier")

                If (idxEmp.TryGetValue(objItem("Cashier"), rwPlu)) Then
                    drCobrada("aNol") = rwPlu(1).ToString.Trim
                End If

                drCobrada("aTnd") = objItem("Tendered")
                drCobrada("aPer") = objItem("Guests")
                dtOrds.Rows.Add(drCobrada)
            Next

            'Recorre ordenes abiertas para calcular totales y crear rows
            strSql = "Tendered = ' ' and LastTransPointer <> ''"
            adrw = dtOrderRecs.Select(strSql)
            dtView = New DataTable
            If adrw.Length > 0 Then dtView = adrw.CopyToDataTable
            For Each drCuenta In dtView.Rows
                ' The key joins RecPointerExt and RecPointer, and it must equal the
                ' LastTransPointer on each of the order's transactions.
                strSql = "LastTransPointer = '" & drCuenta("RecPointerExt") & drCuenta("RecPointer") & "'"
                adrw = dtOrderTransactions.Select(strSql)

                decVentaActual = 0
                For Each dtrLast In adrw
                    ' Or does not short-circuit, so all three columns are read on every row.
                    If dtrLast("Void") = "V" Or dtrLast("St") = "0" Or dtrLast("PLU").ToString.StartsWith("9") Then Continue For
                    decVentaActual += dtrLast("Amount")
                Next
                ' Open orders whose net sale is zero get no row and add nothing to the open total.
                If decVentaActual = 0 Then Continue For

                drAbierta = dtOrds.NewRow


                drAbierta("aFol") = drCuenta("Folio10")
                drAbierta("aCta") = drCuenta("Order")
                drAbierta("aHor") = drCuenta("Time")
                drAbierta("aDia") = CInt(drCuenta("Date").ToString.Substring(2, 2))
                drAbierta("aLoc") = drCuenta("Location")


                If (idxEmp.TryGetValue(drCuenta("PrimaryServer"), rwPlu)) Then
                    drAbierta("aNma") = rwPlu(1).ToString.Trim
                End If

                ' For open orders aCar holds the summed transaction amounts, not Charges. aCaj and
                ' aNol stay empty.
                drAbierta("aCar") = decVentaActual
                drAbierta("aTnd") = drCuenta("Tendered")
                drAbierta("aPer") = drCuenta("Guests")
                dtOrds.Rows.Add(drAbierta)
                decRep07TotAbierto += decVentaActual

            Next
            dtOrds.DefaultView.Sort = "aFol ASC, aHor ASC"
            ' ToTable produces a new, sorted table. aHor is text, so times sort character by
            ' character.
            dtOrds = dtOrds.DefaultView.ToTable()
            For intI = 0 To dtOrds.Rows.Count - 1
                ' Numbering starts at zero after the sort, so the third row gets 2.
                dtOrds.Rows(intI)("aOrd") = intI
            Next

        Catch ex As Exception
            ' The partly filled table is still returned, possibly unsorted and with aOrd unset.
            mStrRepMsg = ex.Message
        End Try
        Return dtOrds
    End Function

End Module
