Imports RalteLor

''' <summary>
''' CnfVta's report 05 groups: saved with "Grabar", read by LoadOrderQue and report 08, shown again.
''' </summary>
Public Class CnfVtaTests
    <Fact>
    Public Sub Grabar_GuardaLosGrupos_QueLeeElReporte08()
        NuevaCarpeta()
        EscribeDia()
        ' Box 75 is left blank beside the day's groups, and exactly one message box, captioned
        ' "Configurar reporte 05", is expected from saving them all.
        Assert.Equal({"Configurar reporte 05"}, GrabaGrupos(GruposDelDia.Concat({"75,,"}).ToArray))
        Assert.True(LoadOrderQue("1", "", True, False, ""))
        Assert.Equal({"ALIMENTOS:1", "BEBIDAS:2"}, dtPOSBFlashSales.AsEnumerable.Select(Function(r) r("Desc") & ":" & r("Plus")))
        Assert.Equal({"CORTESIAS:94"}, dtPOSBFlashAdjustments.AsEnumerable.Select(Function(r) r("Desc") & ":" & r("Plus")))
        Assert.Equal({"EFECTIVO:91101", "DOLARES:91102", "TARJETAS:92"}, dtPOSBFlashReceipts.AsEnumerable.Select(Function(r) r("Desc") & ":" & r("Plus")))

        Dim strPdf As String = Reporte("08")
        ' Each rendered line is a PDF string in parentheses, so the match covers a whole line; 3
        ' and 130.00 are the two TACOS lines, 2 for 80 and 1 for 50.
        Assert.Contains("(0 | ALIMENTOS | 1 | 3 | 130.00 | 0.00 | 86.67)", strPdf)
        Assert.Contains("(0 | CORTESIAS | 94 | 1 | 10.00 | 0.00)", strPdf)
        Assert.Contains("(0 | EFECTIVO | 91101 | 1 | 116.00 | 0.00)", strPdf)
        ' 150.00 is 130 of tacos plus one 20 drink; the voided drink and the voided flan add
        ' nothing.
        Assert.Contains("(TotalSales: 150.00)", strPdf)
    End Sub

    <Fact>
    Public Sub AlAbrir_MuestraLosGruposGrabadosEnSusRenglones()
        NuevaCarpeta()
        GrabaGrupos({"1,ALIMENTOS,1", "27,DESCUENTOS,94002", "51,EFECTIVO,91101"})
        Dim frm As New CnfVta.frmCfg_ConfigurarRep05
        frm.Show()
        Assert.Equal("ALIMENTOS", frm.Clase_TextBoxString1.Text)
        Assert.Equal("1", frm.Clase_TextBoxEntero1.Text)
        ' DESCUENTOS was typed in box 27 yet is read back in box 26 with box 27 empty, so the
        ' saved groups come back in consecutive boxes, not at the box they were typed in.
        Assert.Equal("DESCUENTOS", frm.Clase_TextBoxString26.Text)
        Assert.Equal("94002", frm.Clase_TextBoxEntero26.Text)
        Assert.Equal("", frm.Clase_TextBoxString27.Text)
        Assert.Equal("EFECTIVO", frm.Clase_TextBoxString51.Text)
        Assert.Equal("91101", frm.Clase_TextBoxEntero51.Text)
        frm.Close()
    End Sub
End Class
