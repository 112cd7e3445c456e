Public Class FrmSerial

End Class
