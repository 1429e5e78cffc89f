Partial Class frmCfg_ConfigurarRep05
    Inherits System.Windows.Forms.Form

End Class
