Imports RalteLor

''' <summary>
''' Each report from the menu's own path (GeneraReporte -> CalculaRep -> CalculaReporteNN ->
''' ExportaReporte) on the small day of Datos.EscribeDia, read back from its PDF.
''' </summary>
Public Class ReportesTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. It sets up a
    ''' fresh folder and the standard day, and clears the waiter and card filters, which are
    ''' module-level values a previous test may have set.
    ''' </summary>
    Public Sub New()
        NuevaCarpeta()
        EscribeDia()
        mStrMeseroNum = ""
        mTar = ""
    End Sub

    <Fact>
    Public Sub Reporte01_VentasPorCategoriaConSusTotales()
        Dim strPdf As String = Reporte("01")
        Assert.Contains("(Titulo: VENTAS)", strPdf)
        ' 86.67 and 13.33 are the shares of 130 and 20 in the 150 total.
        Assert.Contains("(1 | ALIMENTOS | 3.00 | 130.00 | 86.67)", strPdf)
        Assert.Contains("(2 | BEBIDAS | 1.00 | 20.00 | 13.33)", strPdf)
        Assert.Contains("(TotalAbierto: 50.00)", strPdf)
        Assert.Contains("(NumCtasAbiertas: 1)", strPdf)
        Assert.Contains("(TotCancel: 20.00)", strPdf)
        Assert.Contains("(TotCortDes: 10.00)", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte02_SoloLosPlusDelMesero()
        mTar = "101"
        mStrMeseroNum = mTar
        Dim strPdf As String = Reporte("02")
        Assert.Contains("(Titulo: VENTAS  POR  PLU  101)", strPdf)
        Assert.Contains("(0 | 10101 | TACOS | 2.00 | 80.00 | 80.00)", strPdf)
        Assert.Contains("(1 | 20101 | REFRESCO | 1.00 | 20.00 | 20.00)", strPdf)
        ' 50.00 appears as the whole-day open total, so its absence shows only waiter 101's lines
        ' are kept.
        Assert.DoesNotContain("50.00", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte03_CortesiasYDescuentos()
        Assert.Contains("(0 | 1002 | 94001 | CORTESIA | 10.00 | 102 | 1410)", Reporte("03"))
    End Sub

    <Theory>
    <InlineData(1, "900", "(0 | 20101 | REFRESCO | 1.00 | 20.00)", "FLAN")>
    <InlineData(2, "900", "(0 | 30101 | FLAN | 1.00 | 40.00)", "REFRESCO")>
    <InlineData(1, "555", "(aOrd | aPlu | aNol | aCan | aImp)", "REFRESCO")>
    Public Sub Reporte04_CancelacionesOCorreccionesDelGerente(ByVal intCanc As Integer, ByVal strGerente As String, ByVal strRenglon As String, ByVal strAusente As String)
        ' mIntCanc 1 selects cancellations and 2 selects corrections, as the title check shows.
        ' Manager 555 has no rows, so only the column placeholder row is expected.
        mIntCanc = intCanc
        mStrGerenteNum = strGerente
        Dim strPdf As String = Reporte("04")
        Assert.Contains(If(intCanc = 1, "(Titulo: CANCELACIONES  )", "(Titulo: CORRECCIONES  )"), strPdf)
        Assert.Contains(strRenglon, strPdf)
        Assert.DoesNotContain(strAusente, strPdf)
    End Sub

    <Fact>
    Public Sub Reporte05_VentasPorTipoDeLosParametros()
        ' The report reads its types from these shared arrays. A type with no sales, such as
        ' DOMICILIO, must be left out.
        arrTipoDesc = {"COMEDOR", "LLEVAR", "DOMICILIO", "AUTO", "OTROS"}
        arrTipoPlu = {"98001", "98002", "98003", "98004"}
        mBolOtros = True
        Dim strPdf As String = Reporte("05")
        Assert.Contains("(0 | COMEDOR | 3.00 | 100.00 | 66.67)", strPdf)
        Assert.Contains("(1 | LLEVAR | 1.00 | 50.00 | 33.33)", strPdf)
        Assert.DoesNotContain("DOMICILIO", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte06_PorHora_ElBotonDeCerosQuitaLasHorasSinVenta()
        Dim frm As New frmVta_MenuPrincipal
        ' Zero-sale hours appear until btnZro is pressed. In the filtered run, 66.67 and 33.33 are
        ' the shares of 100 and 50 in 150.
        Assert.Contains("(0 | 00 - 01 | 0.00 | 0.00 | 0.00)", Reporte("06", frm))
        Pulsa(frm.btnZro)
        Dim strPdf As String = Reporte("06", frm)
        Assert.Contains("(12 | 12 - 13 | 3.00 | 100.00 | 66.67)", strPdf)
        Assert.Contains("(14 | 14 - 15 | 1.00 | 50.00 | 33.33)", strPdf)
        Assert.DoesNotContain("00 - 01", strPdf)
    End Sub

    <Theory>
    <InlineData(1, "CUENTAS  ABIERTAS", False, True)>
    <InlineData(2, "CUENTAS  COBRADAS", True, False)>
    <InlineData(3, "AUDITORIA  DE  CUENTAS", True, True)>
    Public Sub Reporte07_CuentasSegunLaAuditoriaElegida(ByVal intRep As Integer, ByVal strTitulo As String, ByVal bolCobrada As Boolean, ByVal bolAbierta As Boolean)
        ' mRep picks the audit: 1 gives open checks only, 2 collected only, 3 both. The collected
        ' total of 116.00 shows in every mode.
        mRep = intRep
        Dim strPdf As String = Reporte("07")
        Assert.Contains("(Titulo: " & strTitulo & ")", strPdf)
        Assert.Contains("(Cobrado: 116.00)", strPdf)
        Assert.Equal(bolCobrada, strPdf.Contains("| F01 | 1001 | 1300 | 15 | 1 | ANA | 116.00 | 101 | ANA | 1 | 2)"))
        Assert.Equal(bolAbierta, strPdf.Contains("| F02 | 1002 | 1400 | 15 | 1 | LUIS | 50.00 |  |  |   | 1)"))
    End Sub

    <Fact>
    Public Sub Reporte09_VentasDelDiaEspecialPorGrupos()
        GrabaGrupos(GruposDelDia)
        Dim strPdf As String = Reporte("09")
        Assert.Contains("(0 | ALIMENTOS | 1 | 3 | 130.00 |  | 86.67)", strPdf)
        Assert.Contains("(0 | CORTESIAS | 94 | 1 | 10.00 | 0.00)", strPdf)
        Assert.Contains("(0 | EFECTIVO | 91101 | 1 | 120.00 | )", strPdf)
        Assert.Contains("(3 |     Total Cobrado |  |  | 130.00 | )", strPdf)
        ' The shared decRep08RecepTotal must match the 130.00 Total Cobrado line.
        Assert.Equal(130D, decRep08RecepTotal)
    End Sub

    <Fact>
    Public Sub Reporte09_DolaresSinTipoDeCambio_YLuegoUnDiaSinDolares()
        GrabaGrupos(GruposDelDia)
        ' A 40 dollar payment with no PLU 91102 row gives no exchange rate. Both the rate and the
        ' net show 0.00 instead of stopping the report.
        Agrega("OrderTransactions1", "1001,91102,91102,DOLARES,1,40,0,101,101,, ,1, ,1,a,0,A0001,1300,121526,1")
        Dim strPdf As String = Reporte("09")
        Assert.Contains("| Tipo de Cambio |  |  | 0.00 | )", strPdf)
        Assert.Contains("| Dolares Neto |  |  | 0.00 | )", strPdf)
        ' Once PLU 91102 exists with 20, the net becomes 2.00, which equals 40 divided by 20.
        Agrega("Plus", "91102,9,DOLARES,20")
        Assert.Contains("| Dolares Neto |  |  | 2.00 | )", Reporte("09"))
        ' Rewriting the day without the dollar payment must bring both figures back to 0.00, so a
        ' rate from an earlier run may not carry over.
        EscribeDia()
        strPdf = Reporte("09")
        Assert.Contains("(1 |     Total Efectivo | 99999 |  | 120.00 | )", strPdf)
        Assert.Contains("| Tipo de Cambio |  |  | 0.00 | )", strPdf)
        Assert.Contains("| Dolares Neto |  |  | 0.00 | )", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte08_VentasSinLiquidar_NoDetienenElReporte()
        GrabaGrupos(GruposDelDia)
        ' The table is replaced by one row for an unsettled sale, and the report must still come
        ' out with its 50.00.
        Tabla("OrderTransactions1", Transacciones, {"1002,7501,10101,TACOS,1,50,0,102,102,, ,0, ,1,,1,A0002,1405,121526,1"})
        Assert.Contains("(0 | ALIMENTOS | 1 | 1 | 50.00 | 0.00 | 0.00)", Reporte("08"))
    End Sub

    <Fact>
    Public Sub Reporte10_VentasDelMeseroPorGruposConSuCuentaAbierta()
        GrabaGrupos(GruposDelDia)
        mTar = "102"
        mStrMeseroNum = mTar
        Dim strPdf As String = Reporte("10")
        Assert.Contains("(Titulo: 06  VENTAS  DEL  DIA  102)", strPdf)
        Assert.Contains("(0 | ALIMENTOS | 1 | 1 | 50.00 | 0.00 | 100.00)", strPdf)
        Assert.Contains("(0 | CORTESIAS | 94 | 1 | 10.00 | 0.00)", strPdf)
        Assert.Contains("(TotalAbierto: 50.00)", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte10_PropinaDeSuCuenta_YVentasSinLiquidar()
        GrabaGrupos(GruposDelDia)
        Agrega("OrderTransactions1", "1001,96001,96001,PROPINA,1,10,10,101,101,, ,1, ,1,c,0,A0001,1300,121526,1")
        Agrega("OrderTransactions1", "1003,7501,10101,TACOS,1,50,0,103,103,, ,0, ,1,,1,A0003,1500,121526,1")
        mTar = "101"
        mStrMeseroNum = mTar
        Assert.Contains("(TotalPropTarj: 10.00)", Reporte("10"))
        mTar = "103"
        mStrMeseroNum = mTar
        Assert.Contains("(0 | ALIMENTOS | 1 | 1 | 50.00 | 0.00 | 0.00)", Reporte("10"))
    End Sub

    <Fact>
    Public Sub Reporte11_UpcsDelMeseroEnElOrdenElegido()
        Dim frm As New frmVta_MenuPrincipal
        ' Index 2 of cmbSku chooses the row order. The added CAFE line with code 0000 is expected
        ' last, after the 91101 line.
        frm.cmbSku.SelectedIndex = 2
        mTar = "101"
        mStrMeseroNum = mTar
        Agrega("OrderTransactions1", "1001,0000,40101,CAFE,1,15,0,101,101,, ,1, ,1,,1,A0001,1216,121526,1")
        Dim strPdf As String = Reporte("11", frm)
        Assert.Contains("(0 | 7501 | TACOS | 2.00 | 40.00 | 1)", strPdf)
        Assert.Contains("(1 | 7502 | REFRESCO | 2.00 | 20.00 | 1)", strPdf)
        Assert.Contains("(2 | 91101 | EFECTIVO | 1.00 | 116.00 | 0)", strPdf)
        Assert.Contains("(3 | 0000 | CAFE | 1.00 | 15.00 | 1)", strPdf)
        Assert.DoesNotContain("LLEVAR", strPdf)
    End Sub

    <Fact>
    Public Sub Reporte12_AbiertoYIvaDelCajero()
        mStrCajeroNum = "101"
        ' Called directly, not through Reporte, so results are read from the shared decRep12
        ' fields. Cashier 102 must yield no IVA.
        CalculaReporte12("1")
        Assert.Equal(58D, decRep12TotAbierto)
        Assert.Equal(16D, decRep12TotIva)
        mStrCajeroNum = "102"
        CalculaReporte12("1")
        Assert.Equal(0D, decRep12TotIva)
    End Sub

    <Fact>
    Public Sub ColaDeOrdenes_ElegidaConNudOrd_SinArchivosQuedaVacia()
        Dim frm As New frmVta_MenuPrincipal
        ' nudOrd picks queue 2, which has no files yet, so loading returns False. Report 01 shows
        ' no categories until the day is written for queue 2.
        frm.nudOrd.Value = 2
        Assert.False(LoadOrderQue("2", "", True, False, ""))
        Assert.DoesNotContain("ALIMENTOS", Reporte("01", frm))
        EscribeDia("2")
        Assert.Contains("(1 | ALIMENTOS | 3.00 | 130.00 | 86.67)", Reporte("01", frm))
    End Sub

    <Fact>
    Public Sub BotonExhibir_AlternaEntrePdfEImpresion()
        Dim frm As New frmVta_MenuPrincipal
        frm.nudOrd.Value = 1
        bollocal = True
        mExhImp = "0"
        mImpSvr = "CAJA1"
        ' btnExh toggles the output. The first press exports and returns ok; the second prints to
        ' the printer named by mImpSvr and returns no.
        Pulsa(frm.btnExh)
        Assert.Equal("ok", frm.GeneraReporte("03"))
        Pulsa(frm.btnExh)
        Dim salida As New StringWriter
        Dim consola As TextWriter = Console.Out
        ' Printing writes to the console, so the output is captured. Finally restores the original
        ' writer even if the assert throws.
        Console.SetOut(salida)
        Try
            Assert.Equal("no", frm.GeneraReporte("03"))
        Finally
            Console.SetOut(consola)
        End Try
        Assert.StartsWith("Impresora: CAJA1" & Environment.NewLine & "cyrCortYdesc.rpt", salida.ToString)
        Assert.Contains("0 | 1002 | 94001 | CORTESIA | 10.00 | 102 | 1410", salida.ToString)
    End Sub

    <Fact>
    Public Sub Exportar_SinPoderBorrarElPdfAnterior_AvisaElError()
        ' A directory at the previous PDF's path makes deleting it fail. With mExhImp 1 the call
        ' returns no and exactly one message is expected.
        Directory.CreateDirectory("C:\ContosoDocs\Reps\Pos\Rep03.pdf")
        Dim frm As New frmVta_MenuPrincipal
        frm.nudOrd.Value = 1
        bollocal = True
        mExhImp = "1"
        Assert.Single(CierraMensajes(Sub() Assert.Equal("no", frm.GeneraReporte("03"))))
    End Sub

    <Fact>
    Public Sub FillSKUDatatable_DescomprimeLosRegistros()
        Dim bytRec() As Byte
        Using ms As New MemoryStream
            ' The GZip stream must be disposed before ms.ToArray, because disposing flushes the
            ' last compressed block.
            Using gz As New Compression.GZipStream(ms, Compression.CompressionMode.Compress)
                Dim bytTexto() As Byte = Text.Encoding.UTF8.GetBytes("120001|TACOS SKU|a|b|c|42.50|7501|d|1")
                gz.Write(bytTexto, 0, bytTexto.Length)
            End Using
            bytRec = ms.ToArray
        End Using
        Dim dt As New DataTable
        dt.Columns.Add("SKU_INDEX")
        dt.Columns.Add("SKU_Record")
        ' The record is given as hex pairs without dashes, the form this test expects
        ' fillSKUDatatable to decode.
        dt.Rows.Add("120001", BitConverter.ToString(bytRec).Replace("-", ""))
        fillSKUDatatable(dt)
        Dim rw As DataRow = dtSKUDec.Rows(0)
        ' Columns follow the pipe-separated field positions, and column 5 converts to 42.5.
        Assert.Equal({"120001", "TACOS SKU", "7501", "1"}, {rw(0), rw(1), rw(6), rw(8)})
        Assert.Equal(42.5D, CDec(rw(5)))
    End Sub
End Class
