Public Class FrmAboutBox

End Class
