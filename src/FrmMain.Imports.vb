Imports System.io
Imports System.Threading
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports ChartDirector

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region " Codice generato da Progettazione Windows Form "

#End Region

End Class
