' Runs the main menu of a point-of-sale report station. On load it allows only one running
' instance, checks a decrypted license file against the machine and a demo expiry date, reads a
' parameter file and asks for a password before showing the menu. Each of eleven report buttons
' highlights itself, may first show a password or audit dialog, then calls GeneraReporte.
' GeneraReporte sets module flags and calls CalculaRep, which builds a DataTable through a
' CalculaReporteNN function, optionally drops zero-amount rows, and passes it to ExportaReporte to
' export as PDF or print. Most state travels through module-level variables such as mRep, mTar,
' mExhImp and modSvr: dialogs set them and the report code reads them afterwards, so the dialog
' must run before the report.
Imports System.IO
Public Class frmVta_MenuPrincipal
    ''' <summary>
    ''' Mid(CurDir, 1, 2) keeps only the drive letter and colon of the current directory. For a
    ''' current directory of D:\apps\pos it gives D:, so this folder sits at the root of that drive.
    ''' </summary>
    Dim strPathDocs As String = Mid(CurDir, 1, 2) & "\ContosoDocs"
    Dim strPath As String = Mid(CurDir, 1, 2) & "\pos"
    ''' <summary>
    ''' Unlike the neighbouring paths, this one is fixed to drive C:, so report PDFs always go there
    ''' whatever drive the program runs from. Form1_Load creates the folder when it is missing.
    ''' </summary>
    Dim strPathReps As String = "C:\ContosoDocs\Reps\Pos\"
    ''' <summary>
    ''' Parameter file read by Leer_Parametros. Leer_CfgPos replaces it with a path under \Pos when
    ''' it runs.
    ''' </summary>
    Dim strArch As String = Mid(CurDir, 1, 2) & "\ContosoDocs\CnfVta.dat"
    Dim objStreamReader As StreamReader
    Dim objDesencriptado As Object
    Dim FuncCls As New EncDecMD5
    ''' <summary>
    ''' A single password dialog instance, shown once during load. The report buttons create fresh
    ''' instances instead.
    ''' </summary>
    Private frmPsw As New frmVta_Password
    Dim strPF As String
    Dim windir As String
    Dim strVerSO As String
    Dim strPathVer As String
    Dim strSft As String
    Dim strNombreEmpresa As String
    Dim rep As String
    Dim numOrd As String
    Dim strSta As String
    Dim strFec As String
    Dim strLicAut As String
    Dim strZro As String
    Dim strRoj As String
    Dim strAzu As String
    Dim strBla As String
    Dim strCol As String
    Dim strRepEsp As String
    Dim strOtr As String
    Dim strFue As String
    Dim strDes As String
    Dim strEys As String
    Dim strSku As String
    Dim strPropMro As String
    Dim strTitPro As String

    Dim bolError As Boolean
    Dim DoClose As Boolean = False
    Dim datFec As Date
    Dim claLeerLicmacAdr As New claseLeerLicMacAdr
    ''' <summary>
    ''' Holds the report buttons at indexes 1 to 11 so Carga_Botones can loop over them by number.
    ''' Index 0 is never filled.
    ''' </summary>
    Dim btn(11) As Button
    Dim intI As Integer
    ''' <summary>
    ''' Number of the report button last pressed. Carga_Botones gives that button the strRoj bitmap,
    ''' and 0 leaves none highlighted.
    ''' </summary>
    Dim intSel As Integer
    ''' <summary>
    ''' Toggle states of the export/print and zero-suppression buttons. Form1_Load sets them all to
    ''' False.
    ''' </summary>
    Dim bolBtnExh As Boolean
    Dim bolBtnZro As Boolean
    Dim bolBtnExp As Boolean
    Dim decCorte As Decimal
    ''' <summary>
    ''' Percentage taken from index 16 of the parameter file and used by report 10 to compute
    ''' decCorte.
    ''' </summary>
    Dim decPorProp As Decimal

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Checar si sólo hay una llamada del proceso
        modComputername = Environment.GetEnvironmentVariable("computername")
        ' The single-instance check is skipped when the marker text file exists in the documents
        ' folder. Otherwise a second process with the same name shows a warning and closes this
        ' form.
        If Not File.Exists(strPathDocs & "\contoso.txt") Then
            If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                Beep()
                MessageBox.Show("Este sistema ya está en ejecución...", "Costos", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            End If
        End If

        ' On 64-bit Windows the program is looked for under the 32-bit Program Files folder. strPF
        ' is used later to find the executable whose version is shown and the button bitmaps to
        ' copy.
        strPF = Environment.GetEnvironmentVariable("processor_architecture")
        If strPF = "AMD64" Then
            strPF = Environment.GetEnvironmentVariable("programfiles(x86)")
        Else
            strPF = Environment.GetEnvironmentVariable("programfiles")
        End If


        windir = Environment.GetEnvironmentVariable("windir")
        strVerSO = Environment.OSVersion.Version.Major
        ' Leer_Licencia decrypts the key file into mLicAutPc, strSta and datFec. An empty
        ' mLicAutPc means there is no usable license, so the form closes.
        Leer_Licencia()
        If mLicAutPc = "" Then
            DoClose = True
            Beep()
            MessageBox.Show("Licencia no autorizada...  Comuniquese a Contoso", "No autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        Else

            modCnx = 0
            ' The license identifier from the key file must equal mLicPc as it stands after
            ' Leer_LicenciaMac runs. Any mismatch closes the form.
            claLeerLicmacAdr.Leer_LicenciaMac()
            If mLicAutPc = mLicPc Then
                ' Status 1 marks a demo license. The test is strictly greater, so the license is
                ' still valid on datFec itself and is refused from the next day on.
                If strSta = "1" Then
                    If Today.Date > datFec Then
                        DoClose = True
                        Beep()
                        MessageBox.Show("El tiempo en demo expiró.  Comuniquese a Contoso", "No autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Me.Close()
                        Exit Sub
                    End If
                End If
            Else
                DoClose = True
                Beep()
                MessageBox.Show("Licencia no autorizada...  Comuniquese a Contoso", "No autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Close()
                Exit Sub
            End If
        End If

        ' The working directory moves to the pos folder on the same drive, so later Mid(CurDir, 1,
        ' 2) calls still yield the same drive.
        ChDir(strPath)
        Leer_Parametros()
        ' modAcceso is reset before the dialog so that only the dialog can grant access. If it
        ' stays False the form closes, showing the wrong-password message only when modStatusClave
        ' is True.
        modAcceso = False
        mRep = 0
        frmPsw.ShowDialog()
        If modAcceso = False Then
            If modStatusClave = True Then
                MessageBox.Show("Contraseña incorrecta", "Acceso no autorizado...", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Me.Close()
                Exit Sub
            Else
                Me.Close()
                Exit Sub
            End If
        End If

        ' An empty server name from the parameter file means a local setup: the computer name is
        ' used and bollocal is set. Both values are passed into every report calculation.
        If modSvr = "" Then
            modSvr = modComputername
            bollocal = True
        Else
            bollocal = False
        End If
        sbaPrincipal.Panels(0).Text = modSvr
        strServerName = modSvr
        mImpSvr = modImpn
        numOrd = "0"
        strPathVer = "\Contoso Soft\Ventas Pos Vta\"
        strSft = "EvneLor.Exe"
        strSft = strPF & strPathVer & strSft
        ' The version label comes from the file metadata of the executable under strPF, not from
        ' this assembly.
        lblVer.Text = FileVersionInfo.GetVersionInfo(strSft).FileVersion

        modDatVenta = Today.Date
        lblPos.Text = modPos
        lblLoc.Text = modLoc
        ' The button bitmaps are copied into this folder and loaded from there, so it must exist
        ' before Instalar_Botones runs.
        If Not Directory.Exists(Mid(CurDir, 1, 2) & "\ContosoDocs\Pdv\Botones\Cuadrados") Then
            Directory.CreateDirectory(Mid(CurDir, 1, 2) & "\ContosoDocs\Pdv\Botones\Cuadrados")
        End If
        strAzu = Mid(CurDir, 1, 2) & "\ContosoDocs\Pdv\Botones\Cuadrados\33.Bmp"
        strRoj = Mid(CurDir, 1, 2) & "\ContosoDocs\Pdv\Botones\Cuadrados\40.Bmp"
        strBla = Mid(CurDir, 1, 2) & "\ContosoDocs\Pdv\Botones\Cuadrados\59.Bmp"
        ' Order matters here. Instalar_Botones copies bitmaps to the strAzu, strRoj and strBla
        ' paths set just above, Cargar_botones fills the btn array, and only then can
        ' Carga_Botones paint the buttons.
        Call Instalar_Botones()
        Call Cargar_botones()
        Carga_Botones()
        bolBtnExh = False
        bolBtnZro = False
        bolBtnExp = False
        ' Output starts as printing. The export toggle switches mExhImp to "1" so that reports
        ' become PDFs instead.
        mExhImp = 0
        If Not Directory.Exists(strPathReps) Then
            Directory.CreateDirectory(strPathReps)
        End If

        ' The button for report 09 is shown only when index 10 of the parameter file holds 1.
        If strRepEsp = "1" Then
            btn09.Visible = True
        Else
            btn09.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Reads a fixed-width record from the first line of CfgPos.txt after decrypting it, with each
    ''' field at a fixed character position. Characters 1-2 hold the terminal, 3 the location, 4 the
    ''' export flag, 5-64 the server and 65-124 the printer. Mid returns an empty string past the
    ''' end of a short line, so missing trailing fields become empty rather than failing.
    ''' </summary>
    Private Sub Leer_CfgPos()
        strArch = Mid(CurDir, 1, 2) & "\Pos\CfgPos.txt"
        Try
            objStreamReader = New StreamReader(strArch)
            strLinea = objStreamReader.ReadLine()
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString

            modPos = Mid(strLinea, 1, 2)
            modLoc = Mid(strLinea, 3, 1).Trim
            mExhImp = Mid(strLinea, 4, 1).Trim
            modSvr = Mid(strLinea, 5, 60).Trim
            modImpn = Mid(strLinea, 65, 60).Trim
            modPsw = Mid(strLinea, 125, 10).Trim
            modTar = Mid(strLinea, 135, 4).Trim
            mPluCom = Mid(strLinea, 139, 5)
            mPluLle = Mid(strLinea, 144, 5)
            mPluDom = Mid(strLinea, 149, 5)
            mPluAut = Mid(strLinea, 154, 5)
            mPluCua = Mid(strLinea, 159, 5)
            mPluCms = Mid(strLinea, 164, 2)
            mPluCmsMro = Mid(strLinea, 166, 4)
            mPLuCms1 = Mid(strLinea, 170, 5)
            mPLuCms2 = Mid(strLinea, 175, 5)
            mAju = Mid(strLinea, 180, 1)
            mPluDescBono = Mid(strLinea, 181, 5)
            mCatCms1 = Mid(strLinea, 186, 2)
            mCatCms2 = Mid(strLinea, 188, 2)
            mExhZro = Mid(strLinea, 190, 1)
            objStreamReader.Close()
            bolError = False
        Catch ex As Exception
            ' A failure to open, read or decrypt the file leaves any field not yet read as it was,
            ' sets a fallback password and raises bolError.
            modPsw = "1234567890"
            bolError = True
        End Try
    End Sub
    Private Sub btn01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn01.Click
        ' Each report button first records its number and repaints the buttons, so the pressed one
        ' is highlighted before its report runs.
        intSel = 1
        Carga_Botones()

        Cursor.Current = Cursors.WaitCursor
        rep = "01"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn02.Click

        intSel = 2
        Carga_Botones()

        ' mRep is set to 1 before the password dialog. Whatever the dialog leaves in mTar becomes
        ' mStrMeseroNum and also appears in the report title. The report runs even when mTar is
        ' empty.
        mRep = 1
        Cursor.Current = Cursors.WaitCursor
        Dim frmPswd As New frmVta_Password
        frmPswd.ShowDialog()
        Cursor.Current = Cursors.Default

        mStrMeseroNum = mTar

        Cursor.Current = Cursors.WaitCursor
        rep = "02"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn03.Click
        intSel = 3
        Carga_Botones()

        Cursor.Current = Cursors.WaitCursor
        rep = "03"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn04.Click

        intSel = 4
        Carga_Botones()

        ' mIntCanc is read after this dialog closes. Report 04 runs only when it is above zero,
        ' and its value 1, 2 or 3 picks the title in ExportaReporte.
        Dim frmAudCan As New frmVta_AudCan
        frmAudCan.ShowDialog()

        Cursor.Current = Cursors.WaitCursor
        rep = "04"
        If mIntCanc > 0 Then
            mRep = 1
            Cursor.Current = Cursors.WaitCursor
            Dim frmPswd As New frmVta_Password
            frmPswd.ShowDialog()
            Cursor.Current = Cursors.Default

            ' Here the mTar left by the password dialog is stored as mStrGerenteNum and also
            ' printed in the title.
            mStrGerenteNum = mTar
            Cursor.Current = Cursors.WaitCursor
            GeneraReporte(rep)
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub btn05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn05.Click
        Cursor.Current = Cursors.WaitCursor
        intSel = 5
        Carga_Botones()
        rep = "05"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn06.Click
        intSel = 6
        Carga_Botones()

        Cursor.Current = Cursors.WaitCursor
        rep = "06"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn07.Click
        intSel = 7
        Carga_Botones()

        rep = "07"
        ' mRep is cleared so that the report runs only if the accounts dialog leaves a positive
        ' value. The values 1, 2 and 3 later choose the row filter and the layout.
        mRep = 0
        Cursor.Current = Cursors.WaitCursor
        Dim frmAud As New frmVta_AudCta
        frmAud.ShowDialog()
        Cursor.Current = Cursors.Default

        If mRep > 0 Then
            Cursor.Current = Cursors.WaitCursor
            GeneraReporte(rep)
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub btn08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn08.Click
        intSel = 8

        Carga_Botones()

        Cursor.Current = Cursors.WaitCursor
        rep = "08"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn09.Click
        ' This handler skips Carga_Botones, so the highlight stays on the previously selected
        ' button.
        intSel = 9
        Cursor.Current = Cursors.WaitCursor
        rep = "09"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn10.Click
        intSel = 10

        Carga_Botones()

        mRep = 1
        Cursor.Current = Cursors.WaitCursor
        Dim frmPswd As New frmVta_Password
        frmPswd.ShowDialog()
        Cursor.Current = Cursors.Default

        mStrMeseroNum = mTar
        ' Unlike reports 02 and 11, report 10 is abandoned when mTar comes back empty.
        If mTar = "" Then
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        rep = "10"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btn11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn11.Click
        intSel = 11

        Carga_Botones()

        mRep = 1
        Cursor.Current = Cursors.WaitCursor
        Dim frmPswd As New frmVta_Password
        frmPswd.ShowDialog()
        Cursor.Current = Cursors.Default

        mStrMeseroNum = mTar

        Cursor.Current = Cursors.WaitCursor
        rep = "11"
        GeneraReporte(rep)
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets the cash in/out flag, runs the report and returns "ok" when the PDF exists afterwards,
    ''' otherwise "no". ExportaReporte deletes the file before output, so "ok" normally means this
    ''' run exported it, and a printed report returns "no".
    ''' </summary>
    Public Function GeneraReporte(ByVal strRep As String) As String
        Dim bits() As Byte = {&H0}
        Dim NomArch As String
        Dim strFil As String = "no"
        NomArch = "Rep" & strRep
        ' Only "0" and "1" change mBolEntSalEfec. Any other value at index 12 of the parameter
        ' file leaves the flag as it was.
        Select Case strEys
            Case "0"
                mBolEntSalEfec = True
            Case "1"
                mBolEntSalEfec = False
        End Select

        Call CalculaRep(strRep)

        If File.Exists(strPathReps & NomArch & ".pdf") Then
            bits = File.ReadAllBytes(strPathReps & NomArch & ".pdf")
            strFil = "ok"
        End If
        Return strFil
    End Function
    ''' <summary>
    ''' Builds the data for report strRepN and hands it to ExportaReporte. Each branch calls its
    ''' CalculaReporteNN with the order number, server, local flag, False and a fixed date string.
    ''' When zero suppression is on, rows are filtered and sorted with DataTable.Select.
    ''' </summary>
    Public Sub CalculaRep(ByVal strRepN As String)
        Dim dtResult As New DataTable
        ' strZro is recomputed from the toggle on every run, which replaces the value
        ' Leer_Parametros loaded from the file.
        Select Case bolBtnZro
            Case False
                strZro = "0"
            Case True
                strZro = "1"
        End Select

        Select Case strRepN

            Case "01"
                dtResult = CalculaReporte01(numOrd, modSvr, bollocal,
                                    False, "01012001")
                ' CopyToDataTable throws when no rows match, and the empty Catch then keeps the
                ' unfiltered table. For example, if every row has aImp = 0, all of them are still
                ' shown.
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

            Case "02"
                dtResult = CalculaReporte02(numOrd, modSvr, bollocal,
                                    False, "01012001")
                If strZro = "1" Then
                    Try
                        ' Report 02 sorts by aCan descending instead of aOrd, so with suppression
                        ' on the highest aCan comes first. With suppression off the calculation's
                        ' own order stays.
                        dtResult = dtResult.Select("aImp <> 0", "aCan DESC").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If
            Case "03"
                dtResult = CalculaReporte03(numOrd, modSvr, bollocal,
                                    False, "01012001")
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

            Case "04"
                dtResult = CalculaReporte04(numOrd, modSvr, bollocal,
                                    False, "01012001")
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

            Case "05"
                ' strOtr, from index 11 of the parameter file, sets mBolOtros before the
                ' calculation. Values other than "0" and "1" leave the flag unchanged.
                Select Case strOtr
                    Case "0"
                        mBolOtros = False
                    Case "1"
                        mBolOtros = True
                End Select
                dtResult = CalculaReporte05(numOrd, modSvr, bollocal,
                                    False, "01012001")
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

            Case "06"
                dtResult = CalculaReporte06(numOrd, modSvr, bollocal,
                                    False, "01012001")
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

            Case "07"
                dtResult = CalculaReporte07(numOrd, modSvr, bollocal,
                                    False, "01012001")

                ' mRep from the accounts dialog narrows the rows: 1 keeps rows whose aTnd is not
                ' '1', 2 keeps only those where it is, and any other value keeps all rows. When no
                ' row matches, an empty table replaces the result rather than falling back to the
                ' full table.
                Select Case mRep
                    Case 1
                        Try
                            dtResult = dtResult.Select("NOT aTnd = '1'", "aOrd").CopyToDataTable
                        Catch ex As Exception
                            dtResult = New DataTable
                        End Try
                    Case 2
                        Try
                            dtResult = dtResult.Select("aTnd = '1'", "aOrd").CopyToDataTable
                        Catch ex As Exception
                            dtResult = New DataTable
                        End Try
                End Select

                ' Report 07 suppresses on aCar rather than aImp, and does so after the mRep
                ' filter.
                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aCar <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If
            Case "08"
                dtResult = CalculaReporte08(numOrd, modSvr, bollocal,
                                    False, "01012001")

                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If
            Case "09"
                ' ExportaReporte feeds report 09 from the dtRep08 tables through its subreports,
                ' not from dtResult.
                dtResult = CalculaReporte08a(numOrd, modSvr, bollocal,
                                    False, "01012001")
            Case "10"
                dtResult = CalculaReporte10(numOrd, modSvr, bollocal,
                                    False, "01012001")

                ' For report 10 the filter acts on dtRep10Sales, the table later bound to the
                ' Sales subreport, rather than on dtResult.
                If strZro = "1" Then
                    Try
                        dtRep10Sales = dtRep10Sales.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If
            Case "11"
                dtResult = CalculaReporte11(numOrd, modSvr, bollocal,
                                    False, "01012001")

                If strZro = "1" Then
                    Try
                        dtResult = dtResult.Select("aImp <> 0", "aOrd").CopyToDataTable
                    Catch ex As Exception
                    End Try
                End If

        End Select
        ' strRepN goes into an Integer parameter, so "01" becomes 1 and each Select Case in
        ' ExportaReporte matches by number.
        ExportaReporte(strPathReps & "Rep" & strRepN & ".pdf", dtResult, strRepN)

    End Sub
    ''' <summary>
    ''' Picks a Crystal Reports class and title by report number, then binds the data and
    ''' parameters. It then either exports a PDF to stRepName and opens it, or prints to mImpSvr,
    ''' depending on mExhImp. Errors while filling or producing output are shown in a message box,
    ''' and the document is disposed afterwards.
    ''' </summary>
    Public Sub ExportaReporte(ByVal stRepName As String, ByVal dtResult As DataTable, ByVal rep As Integer)
        Dim crReportDocument As New CrystalDecisions.CrystalReports.Engine.ReportClass
        Dim strTit As String = String.Empty
        ' Report 06 reuses the layout of report 02 with another title. For report 07 an mRep other
        ' than 1 to 3, or for report 04 an mIntCanc other than 1 to 3, leaves the title empty.
        Select Case rep
            Case 1
                crReportDocument = New cyrVentas
                strTit = "VENTAS"
            Case 2
                crReportDocument = New cyrVentas2
                strTit = "VENTAS  POR  PLU  " & mTar
            Case 3
                crReportDocument = New cyrCortYdesc
                strTit = "CORTESIAS Y DESCUENTOS"
            Case 4
                crReportDocument = New cyrCancPlus
                Select Case mIntCanc
                    Case 1
                        strTit = "CANCELACIONES  " & mTar
                    Case 2
                        strTit = "CORRECCIONES  " & mTar
                    Case 3
                        strTit = "CANCELACIONES Y CORRECIONES"
                End Select
            Case 5
                crReportDocument = New cyrVtaPorTipo
                strTit = "VENTAS  POR  TIPO"
            Case 6
                crReportDocument = New cyrVentas2
                strTit = "VENTAS  POR  HORA"
            Case 7
                Select Case mRep
                    Case 1
                        strTit = "CUENTAS  ABIERTAS"
                        crReportDocument = New cyrCtaAbi
                    Case 2
                        strTit = "CUENTAS  COBRADAS"
                        crReportDocument = New cyrCtaAbi
                    Case 3
                        strTit = "AUDITORIA  DE  CUENTAS"
                        crReportDocument = New cyrAudCtas
                End Select
            Case 8
                crReportDocument = New cyrVtaDia
                strTit = "05  VENTAS  DEL  DIA"
            Case 9
                crReportDocument = New cyrVtaDiaEsp
                strTit = "05  VENTAS  DEL  DIA"
            Case 10
                crReportDocument = New cyrVtaPorTar
                strTit = "06  VENTAS  DEL  DIA  " & mTar
            Case 11
                crReportDocument = New cyrVtaUpc
                strTit = "VENTAS  POR  UPC  " & mTar
        End Select

        ' A company name from index 4 of the parameter file overrides mNombreEmpresa. An empty
        ' name keeps whatever the module already holds.
        If strNombreEmpresa <> "" Then
            mNombreEmpresa = strNombreEmpresa
        End If
        Try
            ' Reports 8, 9 and 10 are built only from subreports, so their main data source is not
            ' set and dtResult is not used for them.
            If Not rep = 8 And Not rep = 9 And Not rep = 10 Then
                crReportDocument.SetDataSource(dtResult)
            End If

            Select Case rep
                Case 1
                    crReportDocument.SetParameterValue("TotalAbierto", decRep01TotAbierto)
                    crReportDocument.SetParameterValue("TotalCerrado", decRep01TotCerrado)
                    crReportDocument.SetParameterValue("TotalIVA", decRep01TotAbiertoIva + decRep01TotCerradoIva)
                    crReportDocument.SetParameterValue("NumCtas", intRep01NumCtas)
                    crReportDocument.SetParameterValue("NumCtasAbiertas", intRep01NumAbiertas)
                    crReportDocument.SetParameterValue("TotCortDes", decRep01TotalCortDesc)
                    crReportDocument.SetParameterValue("TotCancel", decRep01TotCancelaciones)
                    crReportDocument.SetParameterValue("NumCortDes", intRep01NumCortDes)
                    crReportDocument.SetParameterValue("NumCanc", intRep01NumCancel)

                Case 7
                    crReportDocument.SetParameterValue("Cobrado", decRep07TotCobrado)

                Case 8
                    ' Zero suppression is applied to each of the three report 8 tables just before
                    ' binding, with the same fallback to the unfiltered table when no row matches.
                    If strZro = "1" Then
                        Try
                            dtRep08Sales = dtRep08Sales.Select("aImp <> 0", "aOrd").CopyToDataTable
                        Catch ex As Exception
                        End Try
                    End If
                    crReportDocument.Subreports("Sales").SetDataSource(dtRep08Sales)

                    If strZro = "1" Then
                        Try
                            dtRep08Adjs = dtRep08Adjs.Select("aImp <> 0", "aOrd").CopyToDataTable
                        Catch ex As Exception
                        End Try
                    End If
                    crReportDocument.Subreports("Adjustments").SetDataSource(dtRep08Adjs)

                    If strZro = "1" Then
                        Try
                            dtRep08Recep = dtRep08Recep.Select("aImp <> 0", "aOrd").CopyToDataTable
                        Catch ex As Exception
                        End Try
                    End If
                    crReportDocument.Subreports("Receipts").SetDataSource(dtRep08Recep)

                    crReportDocument.SetParameterValue("PromVtaCl", decRep08PromVtaCli)
                    crReportDocument.SetParameterValue("NumClientes", intRepFlash05Clientes)
                    crReportDocument.SetParameterValue("TotalIva", decRep08TotalIva)
                    crReportDocument.SetParameterValue("TotalPropTarj", decRep08PropTarj)
                    crReportDocument.SetParameterValue("TotalSales", decRep08SalesTotal)
                    crReportDocument.SetParameterValue("TotalAdj", decRep08AdjTotal)
                    crReportDocument.SetParameterValue("TotalRecep", decRep08RecepTotal)
                    crReportDocument.SetParameterValue("TotalAbierto", decRep08TotalAbierto)
                    crReportDocument.SetParameterValue("EntEfec", decRep08EntradaEfe)
                    crReportDocument.SetParameterValue("NumEntEfec", intRep08EntEfec)
                    crReportDocument.SetParameterValue("SalEfec", decRep08SalidaEfe)
                    crReportDocument.SetParameterValue("NumSalEfec", intRep08SalEfec)

                Case 9
                    crReportDocument.Subreports("Sales").SetDataSource(dtRep08Sales)
                    crReportDocument.Subreports("Adjustments").SetDataSource(dtRep08Adjs)
                    crReportDocument.Subreports("Receipts").SetDataSource(dtRep08Recep)
                    crReportDocument.SetParameterValue("PromVtaCl", decRep08PromVtaCli)
                    ' Report 9 takes its client count from intRep08Clientes, while report 8 uses
                    ' intRepFlash05Clientes.
                    crReportDocument.SetParameterValue("NumClientes", intRep08Clientes)
                    crReportDocument.SetParameterValue("TotalAbierto", decRep08TotalAbierto)
                    crReportDocument.SetParameterValue("TotalSales", decRep08SalesTotal)


                Case 10
                    crReportDocument.Subreports("Sales").SetDataSource(dtRep10Sales)
                    crReportDocument.Subreports("Adjustments").SetDataSource(dtRep10Adjs)
                    crReportDocument.Subreports("Receipts").SetDataSource(dtRep10Recep)
                    crReportDocument.SetParameterValue("PromVtaCl", decRep10PromVtaCli)
                    crReportDocument.SetParameterValue("NumClientes", intRep10Clientes)
                    crReportDocument.SetParameterValue("TotalIva", decRep10TotalIva)
                    crReportDocument.SetParameterValue("TotalPropTarj", decRep10PropTarj)
                    crReportDocument.SetParameterValue("TotalSales", decRep10SalesTotal)
                    crReportDocument.SetParameterValue("TotalAdj", decRep10AdjTotal)
                    crReportDocument.SetParameterValue("TotalRecep", decRep10RecepTotal)
                    crReportDocument.SetParameterValue("TotalAbierto", decRep10TotalAbierto)
                    crReportDocument.SetParameterValue("EntEfec", decRep10EntradaEfe)
                    crReportDocument.SetParameterValue("NumEntEfec", intRep10EntEfec)
                    crReportDocument.SetParameterValue("SalEfec", decRep10SalidaEfe)
                    crReportDocument.SetParameterValue("NumSalEfec", intRep10SalEfec)
                    crReportDocument.SetParameterValue("XFer", decRep10Xfer)
                    crReportDocument.SetParameterValue("TotalIvaAnt", decRep10TotalIvaAnt)
                    crReportDocument.SetParameterValue("TotalPropTarjAnt", decRep10PropTarjAnt)
                    ' decCorte applies the percentage to the difference of the two earlier totals.
                    ' With decPorProp 10, mdecRecepTotalAnt 1500 and mdecPropTarjAnt 300 it gives
                    ' 0.1 * 1200 = 120.
                    decCorte = decPorProp / 100 * (mdecRecepTotalAnt - mdecPropTarjAnt)
                    ' Corte is set in both branches. It carries text only when index 15 of the
                    ' parameter file is 1, for example strTitPro followed by 10.00% and 120.00 for
                    ' the numbers above.
                    If strPropMro = "1" Then
                        crReportDocument.SetParameterValue("Corte", strTitPro & "  " & Format(decPorProp, "##0.00") & "%      " & Format(decCorte, "##0.00"))
                    Else
                        crReportDocument.SetParameterValue("Corte", "")
                    End If

            End Select

            ' Every report receives these parameters. Any exception in this block lands in the
            ' outer Catch, which shows its message, so nothing is printed or exported.
            crReportDocument.SetParameterValue("NombreEmpresa", mNombreEmpresa)
            crReportDocument.SetParameterValue("Titulo", strTit)
            crReportDocument.SetParameterValue("Tarjeta", "9999 VENTAS")
            ' Terminal is built as T plus modPos and L plus modLoc, so modPos 01 and modLoc 2 give
            ' T01  L2.
            crReportDocument.SetParameterValue("Terminal", "T" & modPos & "  L" & modLoc)
            crReportDocument.SetParameterValue("FechaVenta", "Ventas del día " & (mDatFecOrder.ToShortDateString))
            crReportDocument.SetParameterValue("Mensaje", Date.Now)

            Try
                ' A printer name the report rejects is ignored, and the report keeps the printer
                ' it already had.
                crReportDocument.PrintOptions.PrinterName = mImpSvr
            Catch ex As Exception
            End Try

            ' File.Delete does nothing when the file is absent. If the file is locked, for
            ' instance open in a viewer, the delete throws and the outer Catch shows the error and
            ' ends the run with nothing printed or exported.
            File.Delete(stRepName)

            ' mExhImp "1" comes from the export toggle. Any other value prints one uncollated
            ' copy, and the zero page range means all pages.
            If mExhImp = "1" Then
                crReportDocument.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, stRepName)
                Try
                    ' A failure to open the PDF is ignored, because the file has already been
                    ' written by then.
                    Process.Start(stRepName)
                Catch ex As Exception
                End Try
            Else
                crReportDocument.PrintToPrinter(1, False, 0, 0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        crReportDocument.Dispose()

    End Sub

    Private Sub nudOrd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOrd.ValueChanged
        ' The order number is sent as the first argument to every report calculation. Form1_Load
        ' sets it to "0".
        numOrd = nudOrd.Value.ToString
    End Sub
    ''' <summary>
    ''' Reads the parameter file, where each zero-based line index fixes one setting. Index 0 is the
    ''' printer, 1 and 2 are comma lists, 4 the company, 5 the server, 6 the terminal, 7 the
    ''' location and 8 the password. Indexes 9 to 13 are report flags, 14 the SKU combo index and 15
    ''' to 17 the proportion settings. Index 3 is not read, and a missing file leaves every setting
    ''' as it was.
    ''' </summary>
    Private Sub Leer_Parametros()
        If Not File.Exists(strArch) Then
        Else
            Dim strLineas() As String
            Try
                strLineas = File.ReadAllLines(strArch)

                Try
                    ' Each optional line has its own Try, so a short file gets defaults for the
                    ' missing settings and reading continues.
                    mImpSvr = strLineas(0).Trim
                Catch ex As Exception
                    mImpSvr = ""
                End Try
                modImpn = mImpSvr

                ' These two lines have no inner Try. If the file has fewer than three lines, the
                ' outer Catch shows the error and none of the later settings are read.
                arrTipoDesc = strLineas(1).Split(",")

                arrTipoPlu = strLineas(2).Split(",")

                Try
                    strNombreEmpresa = strLineas(4).Trim
                Catch ex As Exception
                    strNombreEmpresa = ""
                End Try
                Try
                    modSvr = strLineas(5).Trim
                Catch ex As Exception
                    modSvr = ""
                End Try
                Try
                    modPos = strLineas(6).Trim
                Catch ex As Exception
                    modPos = ""
                End Try
                Try
                    modLoc = strLineas(7).Trim
                Catch ex As Exception
                    modLoc = ""
                End Try
                Try
                    modPsw = strLineas(8).Trim
                Catch ex As Exception
                    modPsw = ""
                End Try

                Try
                    strZro = strLineas(9).Trim
                Catch ex As Exception
                    strZro = "0"
                End Try

                Try
                    strRepEsp = strLineas(10).Trim
                Catch ex As Exception
                    strRepEsp = "0"
                End Try

                Try
                    strOtr = strLineas(11).Trim
                Catch ex As Exception
                    strOtr = "0"
                End Try

                Try
                    strEys = strLineas(12).Trim
                Catch ex As Exception
                    strEys = "0"
                End Try

                Try
                    strSku = strLineas(13).Trim
                Catch ex As Exception
                    strSku = "0"
                End Try

                ' Only "0" and "1" set mBolSKUdb. Other text leaves it unchanged.
                Select Case strSku
                    Case "0"
                        mBolSKUdb = False
                    Case "1"
                        mBolSKUdb = True
                End Select

                Try
                    mCmbSku = strLineas(14).Trim
                Catch ex As Exception
                    mCmbSku = "0"
                End Try
                ' Val turns the stored text into a number, so "2" selects the third item. Setting
                ' SelectedIndex also fires cmbSku_SelectedIndexChanged, which writes the same
                ' index back to mCmbSku. An index outside the list throws, and the outer Catch
                ' then skips the remaining settings.
                cmbSku.SelectedIndex = Val(mCmbSku)

                Try
                    strPropMro = strLineas(15).Trim
                Catch ex As Exception
                    strPropMro = "0"
                End Try
                Try
                    ' Val reads the leading number and ignores the rest, so "12.5 %" gives 12.5
                    ' and non-numeric text gives 0.
                    decPorProp = Val(strLineas(16))
                Catch ex As Exception
                    decPorProp = 0
                End Try
                Try
                    strTitPro = strLineas(17).Trim
                Catch ex As Exception
                    strTitPro = ""
                End Try

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads the first line of Pos.key, decrypts it and splits it by position. Characters 1-6 hold
    ''' the license identifier, 7 the status and 8-15 an expiry written as year, month and day
    ''' digits. If opening or decrypting fails, the outer Catch leaves mLicAutPc, strSta and datFec
    ''' as they were before the call.
    ''' </summary>
    Private Sub Leer_Licencia()
        Dim strPath As String = Mid(CurDir, 1, 2) & "\ContosoDocs\Pos.key"
        strLicAut = ""
        Try
            objStreamReader = New StreamReader(strPath)
            strLinea = objStreamReader.ReadLine()
            objDesencriptado = FuncCls.DecryptPassword(strLinea)
            strLinea = objDesencriptado.ToString

            Try
                mLicAutPc = Mid(strLinea, 1, 6).Trim
            Catch ex As Exception
                mLicAutPc = ""
            End Try
            Try
                strSta = Mid(strLinea, 7, 1).Trim
            Catch ex As Exception
                strSta = ""
            End Try
            Try
                strFec = Mid(strLinea, 8, 8).Trim
            Catch ex As Exception
                strFec = ""
            End Try

            Try
                ' The eight digits are rejoined with commas, so yyyymmdd becomes yyyy,mm,dd, and
                ' the result is implicitly converted to Date. An empty or malformed strFec fails
                ' the conversion, and the fixed fallback in the Catch is used instead.
                datFec = Mid(strFec, 1, 4) & "," & Mid(strFec, 5, 2) & "," & Mid(strFec, 7, 2)
            Catch ex As Exception
                datFec = "1980,1,1"
            End Try

            objStreamReader.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Repaints buttons 1 to 11: the one matching intSel gets the strRoj bitmap and the rest get
    ''' strAzu. The old image is disposed first, because Image.FromFile keeps its file open until
    ''' disposal. If a file cannot be loaded, that button is left with no image.
    ''' </summary>
    Private Sub Carga_Botones()
        intI = 1
        Do While intI <= 11

            If intSel = intI Then
                strCol = strRoj
            Else
                strCol = strAzu
            End If

            Try
                btn(intI).BackgroundImage?.Dispose()
                btn(intI).BackgroundImage = Image.FromFile(strCol)
            Catch ex As Exception
                btn(intI).BackgroundImage = Nothing
            End Try

            intI += 1
        Loop
    End Sub

    ''' <summary>
    ''' Copies the designer buttons into the btn array so they can be addressed by report number.
    ''' This must run before Carga_Botones, which reads every entry.
    ''' </summary>
    Private Sub Cargar_botones()

        btn(1) = btn01
        btn(2) = btn02
        btn(3) = btn03
        btn(4) = btn04
        btn(5) = btn05
        btn(6) = btn06
        btn(7) = btn07
        btn(8) = btn08
        btn(9) = btn09
        btn(10) = btn10
        btn(11) = btn11

    End Sub
    ''' <summary>
    ''' Switches between PDF export (mExhImp "1", strRoj bitmap, white text) and printing (mExhImp
    ''' "0", strBla bitmap, black text). The new mode applies to the next report.
    ''' </summary>
    Private Sub btnExh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExh.Click

        Select Case bolBtnExh
            Case False
                bolBtnExh = True
                mExhImp = "1"
                Try
                    btnExh.BackgroundImage = Image.FromFile(strRoj)
                    btnExh.ForeColor = Color.White
                Catch ex As Exception
                    btnExh.BackgroundImage = Nothing
                End Try
            Case True
                bolBtnExh = False
                mExhImp = "0"
                Try
                    btnExh.BackgroundImage = Image.FromFile(strBla)
                    btnExh.ForeColor = Color.Black
                Catch ex As Exception
                    btnExh.BackgroundImage = Nothing
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Toggles zero suppression. CalculaRep reads bolBtnZro on each run, so the choice applies from
    ''' the next report on.
    ''' </summary>
    Private Sub btnZro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZro.Click
        Select Case bolBtnZro
            Case False
                bolBtnZro = True
                Try
                    btnZro.BackgroundImage = Image.FromFile(strRoj)
                    btnZro.ForeColor = Color.White
                Catch ex As Exception
                    btnZro.BackgroundImage = Nothing
                End Try
            Case True
                bolBtnZro = False
                Try
                    btnZro.BackgroundImage = Image.FromFile(strBla)
                    btnZro.ForeColor = Color.Black
                Catch ex As Exception
                    btnZro.BackgroundImage = Nothing
                End Try

        End Select
    End Sub

    ''' <summary>
    ''' Clicking the picture sets the selection to 0, so no report button stays highlighted.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        intSel = 0
        Carga_Botones()
    End Sub
    ''' <summary>
    ''' Copies the three button bitmaps from the install folder under strPF to the documents paths
    ''' in strAzu, strRoj and strBla, so those paths must be set first. Each copy fails silently,
    ''' for example when the source file is missing.
    ''' </summary>
    Private Sub Instalar_Botones()
        strFue = strPF & "\Contoso Soft\Ventas Pos Vta\33.bmp"
        strDes = strAzu
        Try
            FileCopy(strFue, strDes)
        Catch ex As Exception
        End Try
        strFue = strPF & "\Contoso Soft\Ventas Pos Vta\40.bmp"
        strDes = strRoj
        Try
            FileCopy(strFue, strDes)
        Catch ex As Exception
        End Try
        strFue = strPF & "\Contoso Soft\Ventas Pos Vta\59.bmp"
        strDes = strBla
        Try
            FileCopy(strFue, strDes)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbSku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSku.SelectedIndexChanged
        ' Keeps mCmbSku in step with the combo box as the text of the selected index. -1 is stored
        ' when nothing is selected.
        mCmbSku = cmbSku.SelectedIndex.ToString
    End Sub

End Class
