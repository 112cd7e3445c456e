Imports System.Drawing.Drawing2D
Imports C1.Win.C1FlexGrid

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ' Menu principale

    'OBD

    'Inj Bar
End Class
