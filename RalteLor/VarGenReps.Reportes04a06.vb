' Builds the DataTables behind reports 04 (voided items by PLU), 05 (sales by order type) and 06
' (sales by hour) from order data that LoadOrderQue loads into the shared dtOrderTransactions and
' dtOrderRecs tables. Each function first calls LoadOrderQue with its own arguments and returns an
' empty table if that fails. Module-level settings choose the filters: mIntCanc, mStrGerenteNum,
' mBolCanDiasAnt, mBolOtros, arrTipoPlu, arrTipoDesc and idxPlus. Sale lines are counted only when
' they are not voided, their PLU does not start with 9, and St is '1'. aOrd holds each row's
' display position, counted from 0.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports RalteLor.VarsSubsFuncs

Partial Module VarGenReps


    ' --------------------------------------------------------------------
    ' -- Clases y Campos compartidos para reportes.
    ' --------------------------------------------------------------------

    ' --------------------------------------------------------------------
    ' -- Reporte 04: Reporte de Cancelaciones
    ' --------------------------------------------------------------------
    Function CalculaReporte04(Optional ByVal strd As String = "0", _
                                    Optional ByVal strServerName As String = "localhost", _
                                    Optional ByVal bolLocal As Boolean = True, _
                                    Optional ByVal bolBK As Boolean = False, _
                                    Optional ByVal strBKDate As String = "01012001") As DataTable

        ' aOrd is the position after sorting, aPlu the PLU code, aNol text taken from idxPlus,
        ' aCan the summed quantity and aImp the summed amount.
        Dim tblRep04 As New DataTable
        tblRep04.Columns.Add("aOrd", GetType(Integer))
        tblRep04.Columns.Add("aPlu", GetType(String))
        tblRep04.Columns.Add("aNol", GetType(String))
        tblRep04.Columns.Add("aCan", GetType(Decimal))
        tblRep04.Columns.Add("aImp", GetType(Decimal))

        Dim Imp04 As Decimal

        Try

            ' --- Cargamos Ordenes
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return tblRep04

            ' An empty manager number becomes "*", which LIKE in a DataTable filter treats as a
            ' wildcard, so VoidSvr is not restricted. The change is written back to the shared
            ' field, so later calls also see "*".
            If mStrGerenteNum = "" Then mStrGerenteNum = "*"
            Dim strWhere As String
            ' This default filter is kept when mIntCanc is not 1, 2 or 3, and it has no VoidSvr
            ' condition.
            strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND DisplayStatus='1' AND St = '1'"

            ' Case 1 keeps DisplayStatus '1', case 2 requires a blank DisplayStatus, and case 3
            ' ignores it. All three also limit VoidSvr to mStrGerenteNum, which is pasted directly
            ' into the filter text.
            Select Case mIntCanc
                Case 1
                    strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND DisplayStatus='1' AND VoidSvr like '" & mStrGerenteNum & "' AND St = '1'"

                Case 2
                    strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND DisplayStatus=' 'AND VoidSvr like '" & mStrGerenteNum & "' AND St = '1'"

                Case 3
                    strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND VoidSvr like '" & mStrGerenteNum & "' AND St = '1'"

            End Select

            ' mBolCanDiasAnt overrides whatever was chosen above, and this Select drops the
            ' VoidSvr and St conditions.
            If mBolCanDiasAnt Then
                strWhere = "PLU NOT LIKE '9%' AND Void = 'V' AND DisplayStatus='1'"
            End If

            ' The matching rows are copied into a clone with the same schema, so the grouping
            ' query runs over a separate table.
            Dim dr04() As DataRow = dtOrderTransactions.Select(strWhere)

            Dim dt04 As DataTable = dtOrderTransactions.Clone
            For Each dr In dr04
                dt04.ImportRow(dr)
            Next

            ' aggr04 is declared without a type, so it is Object and rw.PLU, rw.pluQuantity and
            ' rw.pluSum below are resolved at runtime. Both branches build the same query, and it
            ' checks St = '1' again, so even under mBolCanDiasAnt only St '1' rows are summed. For
            ' example, rows (PLU 100, qty 2, 30) and (PLU 100, qty 1, 15) give one group: 100, 3,
            ' 45.
            Dim aggr04
            If mBolCanDiasAnt Then
                aggr04 = From t In dt04 Where CStr(t("Void")) = "V" And Not CStr(t("PLU")) Like "9*" And CStr(t("St")) = "1" Group By PLU = CStr(t("PLU")) Into Group Select PLU, pluQuantity = Group.Sum(Function(r) CDec(r("Quantity"))), pluSum = Group.Sum(Function(r) CDec(r("Amount")))
            Else
                aggr04 = From t In dt04 Where CStr(t("Void")) = "V" And Not CStr(t("PLU")) Like "9*" And CStr(t("St")) = "1" Group By PLU = CStr(t("PLU")) Into Group Select PLU, pluQuantity = Group.Sum(Function(r) CDec(r("Quantity"))), pluSum = Group.Sum(Function(r) CDec(r("Amount")))
            End If

            ' A group whose quantities cancel to 0, such as +2 and -2, produces no report row.
            For Each rw In aggr04
                ' PARA QUE SI LA CANTIDAD DE CANCELACIONES DE UN PRODUCTO ES CERO NO APARESCA EN EL REPORTE 04
                If rw.pluQuantity = 0 Then
                Else
                    Dim dr As DataRow = tblRep04.NewRow

                    dr("aPlu") = rw.PLU

                    ' The name is the trimmed third column of the idxPlus entry. PLUs missing from
                    ' idxPlus leave aNol as DBNull.
                    If idxPlus.TryGetValue(rw.PLU, rwPlu) Then
                        dr("aNol") = rwPlu(2).ToString.Trim
                    End If

                    dr("aCan") = rw.pluQuantity

                    dr("aImp") = rw.pluSum

                    tblRep04.Rows.Add(dr)
                End If
            Next
            For Each rw In aggr04
                Imp04 += rw.pluSum
            Next

            ' ToTable returns a new table in sorted order, and it replaces tblRep04, so the
            ' numbering below follows it. For example, quantities 3, 7, 1 end up ordered 7, 3, 1
            ' with aOrd 0, 1, 2.
            tblRep04.DefaultView.Sort = "aCan DESC"
            tblRep04 = tblRep04.DefaultView.ToTable

            For iOrd As Integer = 0 To tblRep04.Rows.Count - 1
                tblRep04.Rows(iOrd)("aOrd") = iOrd
            Next


        Catch ex As Exception
            ' Any exception is only recorded in mStrRepMsg, and the rows built so far are still
            ' returned, so callers have to look at mStrRepMsg.
            mStrRepMsg = ex.Message
        End Try

        Return tblRep04

    End Function

    ' --------------------------------------------------------------------
    ' -- Reporte 05: Reporte de Gasto Promedio
    ' --------------------------------------------------------------------

    Function CalculaReporte05(Optional ByVal strd As String = "0", _
                                    Optional ByVal strServerName As String = "localhost", _
                                    Optional ByVal bolLocal As Boolean = True, _
                                    Optional ByVal bolBK As Boolean = False, _
                                    Optional ByVal strBKDate As String = "01012001") As DataTable

        Dim itmes05 As Decimal

        ' There are five slots. Slots 0–3 pair with arrTipoPlu entries, and slot 4 collects orders
        ' that match none of them. decCantidades uses the same indexes.
        Dim decImportes() As Decimal
        ReDim decImportes(4)

        Dim decCantidades() As Decimal
        ReDim decCantidades(4)

        Dim mValue As Object

        Dim bolSW As Boolean = False

        Dim tblRep05 As New DataTable
        tblRep05.Columns.Add("aOrd", GetType(Integer))
        tblRep05.Columns.Add("aDes", GetType(String))
        tblRep05.Columns.Add("aCan", GetType(Decimal))
        tblRep05.Columns.Add("aImp", GetType(Decimal))
        tblRep05.Columns.Add("aPor", GetType(Decimal))

        Try

            ' --- Cargamos Ordenes
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return tblRep05

            For Each rw As DataRow In dtOrderRecs.Rows

                bolSW = False

                ' Order records with no transaction pointer add nothing to any slot.
                If rw("LastTransPointer") = "" Then
                    'Sin Transacciones
                Else
                    ' ---- NOMBRE 
                    Dim StrFind As String = "LastTransPointer = '" & rw("RecPointerExt") & rw("RecPointer") & "'"
                    ' An order's transactions are the ones whose LastTransPointer equals the
                    ' record's RecPointerExt followed by its RecPointer.
                    Dim tr() As DataRow = dtOrderTransactions.Select(StrFind)

                    Dim ldTransMvto As DataTable = dtOrderTransactions.Clone
                    For Each dr In tr
                        ldTransMvto.ImportRow(dr)
                    Next

                    ' The first non-empty type pattern that matches any transaction of the order
                    ' claims the whole order, and Exit For stops it from also counting under a
                    ' later type. For example, an order with PLUs matching both patterns 1 and 2
                    ' is counted only in slot 1.
                    For iPl As Integer = 0 To 3
                        If arrTipoPlu(iPl) = "" Then
                        Else
                            ' The pattern is used with LIKE, so an arrTipoPlu entry can contain
                            ' wildcards.
                            StrFind = "PLU like '" & arrTipoPlu(iPl) & "' "
                            tr = ldTransMvto.Select(StrFind)
                            If tr.Length = 0 Then
                            Else
                                ' The sum covers every valid sale line of the order, not just the
                                ' lines that matched the pattern. Compute returns DBNull when no
                                ' row passes the filter, which is why it is mapped to 0.
                                mValue = ldTransMvto.Compute("Sum(Amount)", "Void Not Like 'V' AND PLU Not Like '9%' AND St = '1'")
                                If IsDBNull(mValue) Then
                                    itmes05 = 0
                                Else
                                    itmes05 = mValue
                                End If

                                ' One slot per type, in both arrays.
                                decImportes(iPl) += itmes05

                                mValue = ldTransMvto.Compute("Sum(Quantity)", "Void Not Like 'V' AND PLU Not Like '9%' AND St = '1'")
                                If IsDBNull(mValue) Then
                                    itmes05 = 0
                                Else
                                    itmes05 = mValue
                                End If

                                decCantidades(iPl) += itmes05
                                bolSW = True

                                Exit For
                            End If
                        End If
                    Next

                    ' bolSW is still False only when no type pattern matched, so the order's
                    ' totals go to slot 4.
                    If Not bolSW Then

                        mValue = ldTransMvto.Compute("Sum(Amount)", "Void Not Like 'V' AND PLU Not Like '9%' AND St = '1'")
                        If IsDBNull(mValue) Then
                            itmes05 = 0
                        Else
                            itmes05 = mValue
                        End If

                        decImportes(4) += itmes05

                        mValue = ldTransMvto.Compute("Sum(Quantity)", "Void Not like 'V' AND PLU Not Like '9%' AND St = '1'")
                        If IsDBNull(mValue) Then
                            itmes05 = 0
                        Else
                            itmes05 = mValue
                        End If

                        decCantidades(4) += itmes05
                    End If

                End If
            Next


            ' With mBolOtros set, slot 4 is added into slot 0 and then cleared.
            If mBolOtros Then
                decImportes(0) += decImportes(4)
                decCantidades(0) += decCantidades(4)
                decCantidades(4) = 0
                decImportes(4) = 0
            End If

            '--- Para Registros Sin Transacciones
            mValue = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")

            ' The denominator is the valid sale total over all of dtOrderTransactions, not only
            ' the transactions reached through order records. A zero total gives 0% instead of
            ' dividing.
            Dim itmVal As Decimal
            If IsDBNull(mValue) Then
                itmVal = 0
            Else
                itmVal = mValue
            End If

            Dim dr05 As DataRow = tblRep05.NewRow

            For iDes As Integer = 0 To 4
                ' When mBolOtros is set, slots with a zero amount are left out, which always
                ' includes the cleared slot 4. Otherwise all five rows are written.
                If mBolOtros And decImportes(iDes) = 0 Then
                Else
                    dr05 = tblRep05.NewRow

                    dr05("aDes") = arrTipoDesc(iDes)
                    dr05("aCan") = decCantidades(iDes)
                    dr05("aImp") = decImportes(iDes)
                    If itmVal = 0 Then
                        dr05("aPor") = 0
                    Else
                        ' For example, a slot amount of 250 against a total of 1000 gives aPor 25.
                        dr05("aPor") = (Decimal.Divide(decImportes(iDes), itmVal) * 100)
                    End If
                    tblRep05.Rows.Add(dr05)
                End If
            Next

            ' --- Ordenamos
            For iOrd As Integer = 0 To tblRep05.Rows.Count - 1
                ' aOrd follows slot order, since this table is not sorted.
                tblRep05.Rows(iOrd)("aOrd") = iOrd
            Next

        Catch ex As Exception
            mStrRepMsg = ex.Message
        End Try

        Return tblRep05

    End Function

    ' --------------------------------------------------------------------
    ' -- Reporte 06: Movimientos por Hora de la ORDEN
    ' --------------------------------------------------------------------

    Function CalculaReporte06(Optional ByVal strd As String = "0", _
                                    Optional ByVal strServerName As String = "localhost", _
                                    Optional ByVal bolLocal As Boolean = True, _
                                    Optional ByVal bolBK As Boolean = False, _
                                    Optional ByVal strBKDate As String = "01012001") As DataTable

        Dim itmes06 As Decimal

        Dim decImportes() As Decimal
        ' There are 25 slots, but only indexes 0–23 are filled, one per hour.
        ReDim decImportes(24)

        Dim decCantidades() As Decimal
        ReDim decCantidades(24)

        Dim mValue As Object

        Dim bolSW As Boolean = False


        Dim tblRep06 As New DataTable
        tblRep06.Columns.Add("aOrd", GetType(Integer))
        tblRep06.Columns.Add("aNom", GetType(String))
        tblRep06.Columns.Add("aCan", GetType(Decimal))
        tblRep06.Columns.Add("aImp", GetType(Decimal))
        tblRep06.Columns.Add("aPor", GetType(Decimal))

        Try

            ' --- Cargamos Ordenes
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then Return tblRep06

            Dim dr06 As DataRow = tblRep06.NewRow()
            Dim strIt06 As String = String.Empty

            '--- Para Registros Sin Transacciones
            mValue = dtOrderTransactions.Compute("Sum(Amount)", "(PLU NOT LIKE '9%' AND Void <> 'V' AND St = '1')")
            ' The denominator is the same overall valid sale total as in report 05.
            Dim itmVal06 As Decimal
            If IsDBNull(mValue) Then
                itmVal06 = 0
            Else
                itmVal06 = mValue
            End If

            For iHr As Integer = 0 To 23

                ' The label for hour 9 is "09 - 10", and for hour 23 it is "23 - 24".
                strIt06 = iHr.ToString.PadLeft(2, "0") & " - " & (iHr + 1).ToString.PadLeft(2, "0")

                ' Time is compared with text bounds, so hour 9 matches values from '0900' up to
                ' but not including '1000' by string ordering. A Time value outside '0000' to
                ' '2400' falls into no hour.
                Dim StrFind As String = "Time >= '" & iHr.ToString.PadLeft(2, "0") & "00' and Time < '" & (iHr + 1).ToString.PadLeft(2, "0") & "00'"
                Dim tr() As DataRow = dtOrderTransactions.Select(StrFind)

                Dim dt06 As DataTable = dtOrderTransactions.Clone
                For Each dr In tr
                    dt06.ImportRow(dr)
                Next

                ' The hour's Select keeps voided and 9-prefixed lines, so the sale filter is
                ' applied here inside Compute.
                mValue = dt06.Compute("Sum(Amount)", "Void Not Like 'V' AND PLU Not Like '9%' AND St = '1'")
                If IsDBNull(mValue) Then
                    itmes06 = 0
                Else
                    itmes06 = mValue
                End If
                decImportes(iHr) += itmes06

                mValue = dt06.Compute("Sum(Quantity)", "Void Not Like 'V' AND PLU Not Like '9%' AND St = '1'")
                If IsDBNull(mValue) Then
                    itmes06 = 0
                Else
                    itmes06 = mValue
                End If
                decCantidades(iHr) += itmes06

                ' A row is written for every hour, with zeros when the hour had no sales.
                dr06 = tblRep06.NewRow
                dr06("aNom") = strIt06
                dr06("aCan") = decCantidades(iHr)
                dr06("aImp") = decImportes(iHr)
                If itmVal06 = 0 Then
                    dr06("aPor") = 0
                Else
                    ' For example, 120 sold in an hour against a total of 1000 gives aPor 12.
                    dr06("aPor") = (Decimal.Divide(decImportes(iHr), itmVal06) * 100)
                End If
                tblRep06.Rows.Add(dr06)
            Next

            ' --- Ordenamos
            For iOrd As Integer = 0 To tblRep06.Rows.Count - 1
                ' aOrd runs 0 to 23, which is the same as the hour index.
                tblRep06.Rows(iOrd)("aOrd") = iOrd
            Next

        Catch ex As Exception
            ' As in report 04, the error message goes to mStrRepMsg and the rows built so far are
            ' returned.
            mStrRepMsg = ex.Message
        End Try

        Return tblRep06

    End Function


End Module
