Public Class FrmStampa

End Class
