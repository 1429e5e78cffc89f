Partial Public Class frmCfg_ConfigurarRep05
    Inherits System.Windows.Forms.Form

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
