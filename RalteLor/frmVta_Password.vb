''' <summary>
''' With mRep 0 (at start) it asks the password: modAcceso True when it equals modPsw, modStatusClave
''' True when it does not, both left False on Cancel. With mRep 1 it asks a number for the report
''' and returns it in mTar, "" on Cancel.
''' </summary>
Public Class frmVta_Password

    Private Sub frmVta_Password_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtClave.Text = ""
        If mRep = 0 Then
            modStatusClave = False
            lblMsg.Text = "Contraseña"
            txtClave.PasswordChar = "*"c
        Else
            mTar = ""
            lblMsg.Text = "Número"
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If mRep = 0 Then
            If txtClave.Text = modPsw Then
                modAcceso = True
            Else
                modStatusClave = True
            End If
        Else
            mTar = txtClave.Text.Trim
        End If
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
