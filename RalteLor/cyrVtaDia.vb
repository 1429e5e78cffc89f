Partial Public Class cyrVtaDia

End Class
