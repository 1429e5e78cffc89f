Imports System.Reflection
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Small POS tables written into a new temporary folder, which becomes the current folder, and the
''' ways a test reaches the forms as a user would.
''' </summary>
Module Datos
    Public Sub NuevaCarpeta()
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "ventaspos-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strDir)
        ChDir(strDir)
    End Sub

    ''' <summary>
    ''' Queue strd: order 1001 of waiter 101, paid in cash (116, change 4), with a cancelled drink;
    ''' order 1002 of waiter 102, open, with a corrected dessert and a courtesy line. Markers 98001/98002 give the types.
    ''' </summary>
    Public Sub EscribeDia(Optional ByVal strd As String = "1")
        Tabla("Emp", "numEmp,Short", {"101,ANA", "102,LUIS", "900,GERENTE"})
        Tabla("Tax", "TaxCode,Rate:d", {"1,16"})
        Tabla("Plus", "PLU,Cat,Desc,Price:d", {"1    ,1,ALIMENTOS,0", "2    ,2,BEBIDAS,0", "10101,1,TACOS,40", "20101,2,REFRESCO,20", "30101,3,FLAN,40", "94001,9,CORTESIA,0"})
        Tabla("OrderRecs" & strd, "RecPointerExt,RecPointer,LastTransPointer,Order,Folio10,Date,Time,Location,PrimaryServer,Cashier,Tendered,Charges:d,Tax:d,Change:d,Guests:i,St",
              {"A,0001,A0001,1001,F01,121526,1300,1,101,101,1,116,16,4,2,1",
               "A,0002,A0002,1002,F02,121526,1400,1,102,, ,0,0,0,1,1"})
        Tabla("OrderTransactions" & strd, Transacciones,
              {"1001,98001,98001,COMEDOR,1,0,0,101,101,, ,1, ,1,,0,A0001,1200,121526,1",
               "1001,7501,10101,TACOS,2,80,0,101,101,, ,1, ,1,,1,A0001,1210,121526,1",
               "1001,7502,20101,REFRESCO,1,20,0,101,101,, ,1, ,1,,1,A0001,1215,121526,1",
               "1001,7502,20101,REFRESCO,1,20,0,101,101,900,V,1, ,1,,1,A0001,1220,121526,1",
               "1001,91101,91101,EFECTIVO,1,116,0,101,101,, ,1, ,1,a,0,A0001,1300,121526,1",
               "1002,98002,98002,LLEVAR,1,0,0,102,102,, ,1, ,1,,0,A0002,1400,121526,1",
               "1002,7501,10101,TACOS,1,50,0,102,102,, ,1, ,1,,1,A0002,1405,121526,1",
               "1002,7503,30101,FLAN,1,40,0,102,102,900,V,1, , ,,1,A0002,1408,121526,1",
               "1002,94001,94001,CORTESIA,1,10,0,102,102,, ,1, ,1,,0,A0002,1410,121526,1"})
    End Sub

    Public Const Transacciones As String = "Order,UPC,PLU,UPCDesc,Quantity:d,Amount:d,Tip:d,PrimaryServer,CurrentServer,VoidSvr,Void,St,NewDay,DisplayStatus,TenderCode,TaxCode,LastTransPointer,Time,Date,Location"

    ''' <summary>
    ''' Adds a row to a table written by Tabla.
    ''' </summary>
    Public Sub Agrega(ByVal strNombre As String, ByVal strFila As String)
        Dim ds As New DataSet
        ds.ReadXml(strNombre & ".xml")
        ds.Tables(0).Rows.Add(strFila.Split(","c))
        ds.Tables(0).WriteXml(strNombre & ".xml", XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Writes a DataTable XML file with its schema; a column "Name:d" is Decimal, "Name:i" Integer.
    ''' </summary>
    Public Sub Tabla(ByVal strNombre As String, ByVal strColumnas As String, ByVal strFilas() As String)
        Dim dt As New DataTable(strNombre)
        For Each strCol As String In strColumnas.Split(","c)
            Dim strPartes() As String = strCol.Split(":"c)
            dt.Columns.Add(strPartes(0), If(strPartes.Length = 1, GetType(String), If(strPartes(1) = "d", GetType(Decimal), GetType(Integer))))
        Next
        For Each strFila As String In strFilas
            dt.Rows.Add(strFila.Split(","c))
        Next
        dt.WriteXml(strNombre & ".xml", XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Runs a report from the menu with the PDF option on and queue nudOrd 1; returns the PDF text.
    ''' </summary>
    Public Function Reporte(ByVal strRep As String, Optional ByVal frm As RalteLor.frmVta_MenuPrincipal = Nothing) As String
        If frm Is Nothing Then frm = New RalteLor.frmVta_MenuPrincipal
        RalteLor.bollocal = True
        RalteLor.mExhImp = "1"
        If frm.nudOrd.Value = 0 Then frm.nudOrd.Value = 1
        Assert.Equal("ok", frm.GeneraReporte(strRep))
        Return Encoding.GetEncoding(28591).GetString(File.ReadAllBytes("C:\ContosoDocs\Reps\Pos\Rep" & strRep & ".pdf"))
    End Function

    ''' <summary>
    ''' Raises a control's Click as a user's click does, also on a form that is not shown.
    ''' </summary>
    Public Sub Pulsa(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs accion while a timer closes each message box it shows; returns their captions.
    ''' </summary>
    Public Function CierraMensajes(ByVal accion As Action) As List(Of String)
        Dim titulos As New List(Of String)
        Using tmr As New Timer With {.Interval = 100}
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                         If f.GetType.Name.Contains("MessageBox") Then
                                             titulos.Add(f.Text)
                                             f.Close()
                                         End If
                                     Next
                                 End Sub
            tmr.Start()
            accion()
        End Using
        Return titulos
    End Function
End Module

Module Grupos
    ''' <summary>
    ''' Report 05 groups for reports 08, 09 and 10, as boxes "N,Desc,Plus" of CnfVta.
    ''' </summary>
    Public ReadOnly GruposDelDia() As String = {"1,ALIMENTOS,1", "2,BEBIDAS,2", "26,CORTESIAS,94", "51,EFECTIVO,91101", "52,DOLARES,91102", "53,TARJETAS,92"}

    ''' <summary>
    ''' Fills CnfVta's boxes and saves them with its "Grabar" button; returns the message captions.
    ''' </summary>
    Public Function GrabaGrupos(ByVal strCajas() As String) As List(Of String)
        Dim frm As New CnfVta.frmCfg_ConfigurarRep05
        frm.Show()
        For Each strCaja As String In strCajas
            Dim strPartes() As String = strCaja.Split(","c)
            frm.Controls.Find("Clase_TextBoxString" & strPartes(0), True)(0).Text = strPartes(1)
            frm.Controls.Find("Clase_TextBoxEntero" & strPartes(0), True)(0).Text = strPartes(2)
        Next
        Dim onButtonClick As Reflection.MethodInfo = GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Dim titulos As List(Of String) = CierraMensajes(Sub() onButtonClick.Invoke(frm.tbaPrincipal, {New ToolBarButtonClickEventArgs(frm.ConsultarGrupos)}))
        frm.Close()
        Return titulos
    End Function
End Module
