Imports RalteLor

''' <summary>
''' The start of RalteLor, its dialogs and the Entero box of CnfVta.
''' </summary>
Public Class InicioTests
    <Fact>
    Public Sub Inicio_SinLlaveDeLicencia_RechazaYCierra()
        ' Starts from a fresh folder with no licence key, so the menu must refuse to start. The
        ' test expects exactly one message with that title and the form left hidden.
        NuevaCarpeta()
        Dim frm As New frmVta_MenuPrincipal
        Dim titulos As List(Of String) = CierraMensajes(Sub() frm.Show())
        Assert.Equal({"No autorizado..."}, titulos)
        Assert.False(frm.Visible)
    End Sub

    <Theory>
    <InlineData("1234", True, False)>
    <InlineData("9999", False, True)>
    <InlineData(Nothing, False, False)>
    Public Sub Password_AlInicio_DaAccesoSoloConLaClave(ByVal strClave As String, ByVal bolAcceso As Boolean, ByVal bolIncorrecta As Boolean)
        ' The password is fixed at 1234, and mRep 0 selects the password mode. modAcceso is reset
        ' because it is shared module state that an earlier test may have left True.
        modPsw = "1234"
        modAcceso = False
        mRep = 0
        Dim frm As New frmVta_Password
        frm.Show()
        ' A Nothing key stands for pressing cancel, which must deny access without flagging a
        ' wrong key; only the 9999 case sets modStatusClave.
        If strClave Is Nothing Then
            frm.btnCancelar.PerformClick()
        Else
            frm.txtClave.Text = strClave
            frm.btnAceptar.PerformClick()
        End If
        Assert.Equal(bolAcceso, CBool(modAcceso))
        Assert.Equal(bolIncorrecta, CBool(modStatusClave))
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub Password_ConMRep1_DevuelveElNumeroOVacioAlCancelar()
        ' With mRep 1 the same dialog returns the typed number in mTar. Cancel clears mTar even
        ' after text was typed.
        mRep = 1
        Dim frm As New frmVta_Password
        frm.Show()
        frm.txtClave.Text = "101"
        frm.btnAceptar.PerformClick()
        Assert.Equal("101", mTar)

        frm = New frmVta_Password
        frm.Show()
        frm.txtClave.Text = "102"
        frm.btnCancelar.PerformClick()
        Assert.Equal("", mTar)
    End Sub

    <Theory>
    <InlineData("btnCtaAbi", 1)>
    <InlineData("btnCtaCob", 2)>
    <InlineData("btnTod", 3)>
    <InlineData("btnCanc", 0)>
    Public Sub Auditorias_CadaBotonDaSuOpcion(ByVal strBoton As String, ByVal intOpcion As Integer)
        ' Both results start at -1, so the 0 expected from btnCanc proves a button wrote it and is
        ' not a leftover value.
        mIntCanc = -1
        mRep = -1
        Dim frmCan As New frmVta_AudCan
        frmCan.Show()
        CType(frmCan.Controls.Find(strBoton, True)(0), Button).PerformClick()
        Dim frmCta As New frmVta_AudCta
        frmCta.Show()
        CType(frmCta.Controls.Find(strBoton, True)(0), Button).PerformClick()
        Assert.Equal(intOpcion, mIntCanc)
        Assert.Equal(intOpcion, mRep)
        Assert.True(frmCan.IsDisposed AndAlso frmCta.IsDisposed)
    End Sub

    Private Class Entero
        Inherits CnfVta.ControlTextBoxEntero.clase_TextBoxEntero

        ''' <summary>
        ''' Runs the key through the box's own OnKeyPress handler; Handled True means the box
        ''' swallowed the character.
        ''' </summary>
        Public Function Rechaza(ByVal c As Char) As Boolean
            Dim e As New KeyPressEventArgs(c)
            OnKeyPress(e)
            Return e.Handled
        End Function
    End Class

    <Fact>
    Public Sub CajaEntero_RechazaLetras()
        Dim caja As New Entero
        Assert.True(caja.Rechaza("a"c))
        Assert.False(caja.Rechaza("7"c))
        ' ChrW(8) is backspace, which must pass so digits can still be erased.
        Assert.False(caja.Rechaza(ChrW(8)))
    End Sub
End Class
