' Builds a per-UPC sales summary table for a period from the order transactions that LoadOrderQue
' prepares. When mBolSKUdb is set and the SKUdb ODBC DSN is registered for the current user, SKU
' rows are read and decoded, and indexed by two columns through BuildIndex. Those indexes then
' supply code, name, tax and price ahead of the transaction values. Rows are grouped by UPC,
' sorted by mCmbSku, and numbered in aOrd.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Data.Odbc
Partial Module VarGenReps


    Public Function CalculaReporte11(Optional ByVal strd As String = "0", _
                                     Optional ByVal strServerName As String = "localhost",
                                     Optional ByVal bolLocal As Boolean = True,
                                     Optional ByVal bolBK As Boolean = False,
                                     Optional ByVal strBKDate As String = "01012001") As DataTable
        Dim bolUsingSKUdb As Boolean = False
        Try
            If mBolSKUdb Then
                Dim regKey As String = "SOFTWARE\ODBC\ODBC.INI\SKUdb"
                Dim regSKUdb As Microsoft.Win32.RegistryKey
                regSKUdb = My.Computer.Registry.CurrentUser.OpenSubKey(regKey)
                dtSKUdb = New DataTable
                dtSKUDec = New DataTable

                ' The query runs only when the SKUdb DSN key exists under the current user's
                ' ODBC.INI; otherwise the report uses transaction data alone.
                If Not regSKUdb Is Nothing Then
                    regSKUdb.Close()
                    Dim strConnection As String
                    strConnection = "dsn=SKUdb;uid=<user>;pwd=<password>;"
                    Dim strQuerySKU As String = "SELECT [SKU_INDEX],CONVERT(VARCHAR(MAX),SKU_Record,2),[ID_INDEX] FROM dbo.SKU2 Where SKU_INDEX like '12%'"
                    Dim adapter As OdbcDataAdapter
                    Dim conn As New OdbcConnection(strConnection)
                    Try
                        conn.Open()
                        adapter = New OdbcDataAdapter(strQuerySKU, conn)
                        adapter.Fill(dtSKUdb)
                        conn.Close()

                        '' Llena el datatable descomprimiendo el SKU_Record
                        fillSKUDatatable(dtSKUdb)

                        ' Set only after both the fill and the decode succeed, so a failed query
                        ' leaves the report on transaction data.
                        bolUsingSKUdb = True
                    Catch ex2 As OdbcException
                        MsgBox(ex2.Message)
                        bolUsingSKUdb = False
                    Finally
                        conn.Close()
                        conn.Dispose()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Any other failure while reading SKUdb also falls back silently to transaction data.
            bolUsingSKUdb = False
        End Try

        '' Crea los indices con codigo SKU y con nombre para buscarlo facil
        idxSKUdb = BuildIndex(dtSKUDec, 0)
        idxSKUdbAlt = BuildIndex(dtSKUDec, 6)

        ' Both indexes must hold entries; if either is empty, the SKU lookups are skipped for
        ' every row.
        If idxSKUdb.Count = 0 Or idxSKUdbAlt.Count = 0 Then
            bolUsingSKUdb = False
        End If

        Dim dtReps As New DataTable
        dtReps.Columns.Add("aOrd", GetType(Int32))
        dtReps.Columns.Add("aUPC", GetType(String))
        dtReps.Columns.Add("aNom", GetType(String))
        dtReps.Columns.Add("aCan", GetType(Decimal))
        dtReps.Columns.Add("aImp", GetType(Decimal))
        dtReps.Columns.Add("aTax", GetType(String))

        Try

            '' Obtiene el query para el periodo indicado
            If Not LoadOrderQue(strd, strServerName, bolLocal, bolBK, strBKDate) Then
                ' On a failed load, the caller still gets the empty table with all six columns
                ' defined.
                Return dtReps
            End If

            If mStrMeseroNum = "" Then

                ' An empty waiter filter becomes "*", which the Like test below matches against
                ' any text.
                mStrMeseroNum = "*"

            End If

            ' Keeps rows whose column 4 gives a nonzero DoComPare result against 0 and whose
            ' column 8 matches the pattern. Each UPC group sums columns 4 and 5 and keeps its
            ' first row for the fallback name and tax code.
            Dim ventasUPC = From dtRows In dtOrderTransactions.AsEnumerable
            Where DoComPare(DirectCast(dtRows(4), Decimal), 0) <> 0 And
            DirectCast(dtRows(8), String) Like mStrMeseroNum
            Group dtRows By UPC = DirectCast(dtRows(1), String) Into grpDesc = Group
            Select UPC, upcQuantity = grpDesc.Sum(Function(dtRows) DirectCast(dtRows(4), Decimal)),
                   upcSum = grpDesc.Sum(Function(dtRows) DirectCast(dtRows(5), Decimal)),
                   upcDesc = grpDesc.First()

            For Each Items In ventasUPC

                ' Groups whose quantities cancel, such as +2 and -2, are left out, which also
                ' avoids dividing by zero for aImp.
                If Items.upcQuantity = 0 Then
                    Continue For
                End If

                Dim rw As DataRow = dtReps.NewRow

                rw("aCan") = Items.upcQuantity

                If bolUsingSKUdb Then
                    ' rwPlu is shared state reused by every lookup below; each TryGetValue
                    ' overwrites it before its column is read.
                    If idxSKUdbAlt.TryGetValue(Items.UPC, rwPlu) = True Then
                        rw("aUPC") = rwPlu(0)
                    Else
                        rw("aUPC") = Items.UPC
                    End If

                    If idxSKUdb.TryGetValue(Items.UPC, rwPlu) = True Then
                        rw("aNom") = rwPlu(1)
                    Else
                        rw("aNom") = Items.upcDesc("UPCDesc")
                    End If

                    If idxSKUdb.TryGetValue(Items.UPC, rwPlu) = True Then
                        rw("aTax") = rwPlu(8)
                    Else
                        rw("atax") = Items.upcDesc("TaxCode")
                    End If

                    ' Without an SKU entry, the unit price is averaged from the transactions; e.g.
                    ' a sum of 30 over a quantity of 3 gives 10.
                    If idxSKUdb.TryGetValue(Items.UPC, rwPlu) = True Then
                        rw("aImp") = rwPlu(5)
                    Else
                        Try
                            rw("aImp") = Items.upcSum / Items.upcQuantity
                        Catch ex As Exception
                            rw("aImp") = 0
                        End Try
                    End If
                Else
                    rw("aUPC") = Items.UPC
                    rw("aNom") = Items.upcDesc("UPCDesc")
                    rw("atax") = Items.upcDesc("TaxCode")
                    Try
                        rw("aImp") = Items.upcSum / Items.upcQuantity
                    Catch ex As Exception
                        rw("aImp") = 0
                    End Try
                End If

                dtReps.Rows.Add(rw)
            Next

            ' Any other mCmbSku value leaves rows in grouping order.
            Select Case mCmbSku
                Case "0"
                    dtReps.DefaultView.Sort = "aUPC"
                Case "1"
                    dtReps.DefaultView.Sort = "aNom"
                Case "2"
                    dtReps.DefaultView.Sort = "aCan DESC, aImp DESC"
            End Select

            ' Copying the view fixes the sorted order into the rows, so the aOrd numbers below
            ' follow the displayed order starting at 0.
            dtReps = dtReps.DefaultView.ToTable()

            '' numerar renglones para poder haer update ManipuladordeDato
            For J As Integer = 0 To dtReps.Rows.Count - 1
                dtReps.Rows(J)("aOrd") = J
            Next

        Catch ex As Exception
            ' Errors are stored in mStrRepMsg, and the rows built so far are still returned.
            mStrRepMsg = ex.Message
        End Try

        Return dtReps

    End Function

End Module
