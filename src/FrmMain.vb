' Declares the fields and designer-managed controls of the application's main Windows Forms
' window. Five secondary forms (FrmMappa, FrmSettaggi, frmIniettori, FrmGrafico, FormGraficoObd),
' four CGraph objects, a CElios object and two Collections are created by field initializers, so
' each exists before the constructor body runs. Progress-bar arrays, counters, flags and a string
' buffer under the serial heading hold state that the form's members share. The constructor only
' calls InitializeComponent, and Dispose releases the designer component container before handing
' over to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    Public FlagOffline As Boolean
    ''' <summary>
    ''' Not created here, so it stays Nothing until code assigns an ArrayList, and any access before
    ''' that throws NullReferenceException.
    ''' </summary>
    Private aComp As System.Collections.ArrayList
    Private AllComponenti As Boolean = False
    ''' <summary>
    ''' Both Doubles are declared in one statement and both start at 0.
    ''' </summary>
    Private PmainW, PmainH As Double
    ''' <summary>
    ''' Starts True, unlike the other Boolean flags, which default to False.
    ''' </summary>
    Public ChangeRowCol As Boolean = True
    Private OldForm As Form
    ''' <summary>
    ''' Integer field that starts at 0.
    ''' </summary>
    Public FormVisibile As Integer = 0
    ''' <summary>
    ''' Public and created when FrmMain is constructed, so one FrmMappa instance exists from
    ''' construction onward unless the field is reassigned.
    ''' </summary>
    Public fMappa As New Pegasus.FrmMappa
    ''' <summary>
    ''' These child forms are built during FrmMain's own construction, so an exception in any of
    ''' their constructors makes creating FrmMain fail.
    ''' </summary>
    Private FSettaggi As New FrmSettaggi
    Private FInniettori As New frmIniettori
    Private FGrafico As New FrmGrafico
    Private FGrObd As New FormGraficoObd
    Private OpenPgas As Boolean = True
    Private CloseWindow As Boolean = False
    Private FormInClosing As Boolean = False
    Private FormReset As Boolean = False
    'Variabile finestre aperte
    Public CollIniettori As New Collection
    ''' <summary>
    ''' Microsoft.VisualBasic.Collection is indexed from 1, unlike the zero-based ArrayList in aComp
    ''' and the arrays below.
    ''' </summary>
    Public CollLivello As New Collection
    ''' <summary>
    ''' Four separate CGraph instances, each created eagerly with the form.
    ''' </summary>
    Private grTemp As New CGraph
    Private grPress As New CGraph
    Private grBatt As New CGraph
    Private grSonde As New CGraph
    Public elios As New CElios
    ''' <summary>
    ''' The bound 8 gives nine slots, indices 0 through 8, so a loop For i = 0 To 8 visits all of
    ''' them; every slot is Nothing until a CProgressBar is stored in it.
    ''' </summary>
    Private barInjBenz(8) As CProgressBar
    ''' <summary>
    ''' Same bound as barInjBenz, so both arrays can be indexed in parallel with one loop variable.
    ''' </summary>
    Private barInjGpl(8) As CProgressBar
    ''' <summary>
    ''' Single bars, Nothing until assigned.
    ''' </summary>
    Private barraBenz As CProgressBar
    Private barraGpl As CProgressBar
    ''' <summary>
    ''' These counters are Integers and start at 0.
    ''' </summary>
    Private NumInvio As Integer
    Private AttesaValori As Boolean
    Private NumFailed As Integer
    Private Numric As Integer
    ''' <summary>
    ''' Dim at class level gives a Private field, the same as the Private declarations around it.
    ''' </summary>
    Dim flagAllValue As Boolean
    Public FlagCaricaSetting As Boolean
    Public FlagCaricaMappa As Boolean
    Private IdxLedStato As Integer
    Private CollTemp As New Collection
    ''' <summary>
    ''' Stays Nothing until an image is assigned.
    ''' </summary>
    Private imgPicBenz As System.Drawing.Image
    Private BlinkLed As Integer
    Private BlinkCounter As Integer
    Private contatore As Integer
    Dim Resetted As Boolean
    Dim isSettingShowed As Boolean

    'serial
    Private Const charBuffStart As String = "<"
    ''' <summary>
    ''' Both delimiters are Const, so their values are fixed at compile time and cannot change at
    ''' run time.
    ''' </summary>
    Private Const charBuffEnd As String = ">"
    ''' <summary>
    ''' Starts as Nothing, not an empty string; VB's &amp; operator treats Nothing as an empty
    ''' string, so appending to it still works, but calling a String method on it before the first
    ''' assignment throws.
    ''' </summary>
    Private ComBuffer As String
    Dim FlagReload As Boolean
    Dim FlagAttesaInvio As Boolean
    ''' <summary>
    ''' DateTime is a value type, so until it is assigned it holds DateTime.MinValue, and
    ''' subtracting it from Now gives an interval of thousands of years.
    ''' </summary>
    Private UltimoInvio As DateTime
    Private tmpSetting As String
    Private tmpStr As String
    ''' <summary>
    ''' Nothing until a reader is opened.
    ''' </summary>
    Dim srDemo As System.IO.StreamReader
    Private BootFlag As Boolean
    ''' <summary>
    ''' Built with the parameterless constructor, so it is not added to the components container
    ''' that Dispose releases.
    ''' </summary>
    Private toolTip1 As New System.Windows.Forms.ToolTip()

    ''' <summary>
    ''' Seven entries, indices 0 to 6; a zero-based index picks the text, e.g. index 2 gives
    ''' "ISO9141 Fast Init K-line", and an index of 7 or more throws IndexOutOfRangeException.
    ''' </summary>
    Public strOBDType() As String = {"CAN extended (29 bits) - 500 kbps", _
                                     "CAN standard - 500 kbps", _
                                     "ISO9141 Fast Init K-line", _
                                     "ISO9141-2/ISO14230/ Slow Init K-line", _
                                     "KWP2000 Slow Init K-line", _
                                     "CAN standard - 250 kbps", _
                                     "CAN extended - 250 kbps"}

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so the child forms, graphs and
    ''' collections already exist when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True on an explicit Dispose call and False from finalization, when managed
        ' objects such as the container must not be touched.
        If disposing Then
            ' components can be Nothing when no designer component needed the container, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base Form always releases its own resources, including the
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses; assigning a new object to such a
    ''' field moves those handlers to it.
    ''' </summary>
    Private WithEvents MenuIncolla As System.Windows.Forms.MenuItem
    Private WithEvents MenuInert As System.Windows.Forms.MenuItem
    Private WithEvents MenuCopia As System.Windows.Forms.MenuItem
    Private WithEvents MenuMail As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItaliano As System.Windows.Forms.MenuItem
    Private WithEvents MenuInglese As System.Windows.Forms.MenuItem
    Private WithEvents MenuSelectAll As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Private WithEvents MenuPrint As System.Windows.Forms.MenuItem
    Private WithEvents MenuExport As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Private WithEvents MenuUscita As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Private WithEvents MenuCreaDbMArche As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Private WithEvents MenuSendMap As System.Windows.Forms.MenuItem
    Private WithEvents MenuGetMap As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Private WithEvents MenuImport As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Private WithEvents MenuApri As System.Windows.Forms.MenuItem
    Private WithEvents MenuNuovo As System.Windows.Forms.MenuItem
    Private WithEvents MenuSalva As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Private WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update controls
    ''' directly without Invoke.
    ''' </summary>
    Private WithEvents TimerMain As System.Windows.Forms.Timer
    Private WithEvents PnlSfondo As System.Windows.Forms.Panel
    Private WithEvents LbSalva As System.Windows.Forms.Label
    Private WithEvents LbOpen As System.Windows.Forms.Label
    Private WithEvents LbCalibra As System.Windows.Forms.Label
    Private WithEvents LbSettaggi As System.Windows.Forms.Label
    Private WithEvents LbDiagnosi As System.Windows.Forms.Label
    Private WithEvents LbMappa As System.Windows.Forms.Label
    Private WithEvents LbMonitor As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend is the only wider access level among these controls, so other types in the assembly
    ''' can reach this label while every other control field stays private to the form.
    ''' </summary>
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Private WithEvents PanelSpie As System.Windows.Forms.Panel
    Private WithEvents LblStato As System.Windows.Forms.Label
    Private WithEvents PanelFrame As System.Windows.Forms.Panel
    Private WithEvents MenuMappa As System.Windows.Forms.MenuItem
    Private WithEvents MenuMap As System.Windows.Forms.MenuItem
    Private WithEvents MenuSettaggi As System.Windows.Forms.MenuItem
    Private WithEvents MenuInniettori As System.Windows.Forms.MenuItem
    Private WithEvents MenuCalibra As System.Windows.Forms.MenuItem
    Private WithEvents MenuGrafico As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Private WithEvents PanelGamma As System.Windows.Forms.Panel
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents LblLambda1 As System.Windows.Forms.Label
    Private WithEvents LblLambda2 As System.Windows.Forms.Label
    Private WithEvents sp2 As System.Windows.Forms.PictureBox
    Private WithEvents sp4 As System.Windows.Forms.PictureBox
    Private WithEvents sp3 As System.Windows.Forms.PictureBox
    Private WithEvents Sp1 As System.Windows.Forms.PictureBox
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents PanelSpia As System.Windows.Forms.Panel
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
    Private WithEvents PicCommutatore As System.Windows.Forms.PictureBox
    Private WithEvents PicMonitor1 As System.Windows.Forms.PictureBox
    Private WithEvents PicMonitor2 As System.Windows.Forms.PictureBox
    Private WithEvents PicMonitor3 As System.Windows.Forms.PictureBox
    Private WithEvents PicLambda As System.Windows.Forms.PictureBox
    Private WithEvents MenuClienti As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Private WithEvents LblEcuInfo As System.Windows.Forms.Label
    Private WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog on this dialog blocks the calling code until the user closes it, and FileName is
    ''' read only after that returns.
    ''' </summary>
    Private WithEvents OParDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents PanelObd As System.Windows.Forms.Panel
    Private WithEvents LblOBDL2 As System.Windows.Forms.Label
    Private WithEvents LblOBDV2 As System.Windows.Forms.Label
    Private WithEvents LblBank2 As System.Windows.Forms.Label
    Private WithEvents LblOBDL1 As System.Windows.Forms.Label
    Private WithEvents LblOBDV1 As System.Windows.Forms.Label
    Private WithEvents LblBank1 As System.Windows.Forms.Label
    Private WithEvents PicBarInjB0 As System.Windows.Forms.PictureBox
    Private WithEvents TjBenz0 As System.Windows.Forms.Label
    Private WithEvents PicBarInjG0 As System.Windows.Forms.PictureBox
    Private WithEvents TjGpl0 As System.Windows.Forms.Label
    Private WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Private WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Private WithEvents PanelTimer As System.Windows.Forms.Panel
    Private WithEvents LblTimerBenz As System.Windows.Forms.Label
    Private WithEvents LblTimerGpl As System.Windows.Forms.Label
    Private WithEvents LblTGpl As System.Windows.Forms.Label
    Private WithEvents LblTBenz As System.Windows.Forms.Label
    Private WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Private WithEvents LblTipoInj As System.Windows.Forms.Label
    Private WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Private WithEvents LblBatt As System.Windows.Forms.Label
    Private WithEvents LblTemp As System.Windows.Forms.Label
    Private WithEvents LblPress As System.Windows.Forms.Label
    Private WithEvents LblIst As System.Windows.Forms.Label
    Private WithEvents LblMed As System.Windows.Forms.Label
    Private WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Private WithEvents MenuTedesco As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A StatusStrip docks to the bottom edge by default, and ToolStripStatusLabel2 appears inside
    ''' it.
    ''' </summary>
    Private WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents LblEcuInfo2 As System.Windows.Forms.Label
    Private WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' TableLayoutPanel places child controls in rows and columns, so their size and position
    ''' follow the row and column styles, not fixed coordinates.
    ''' </summary>
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents PanelPrincipale As System.Windows.Forms.Panel
    Private WithEvents TxtPressMain As System.Windows.Forms.Label
    Private WithEvents TxtTempMain As System.Windows.Forms.Label
    Private WithEvents TxtBattMain As System.Windows.Forms.Label
    Private WithEvents LblRpm As System.Windows.Forms.Label
    Private WithEvents TxtRpmMain As System.Windows.Forms.Label
    Private WithEvents LbUscita As System.Windows.Forms.Label
    Private WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents LblStrAcc As System.Windows.Forms.Label
    Private WithEvents LblStrRMin As System.Windows.Forms.Label
    Private WithEvents LblStrBoost As System.Windows.Forms.Label
    Private WithEvents LblStrSV As System.Windows.Forms.Label
    Private WithEvents LblStrTrans As System.Windows.Forms.Label
    ''' <summary>
    ''' Final designer-declared menu item; like the other WithEvents fields, it is Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Private WithEvents MenuItem26 As System.Windows.Forms.MenuItem
#End Region

End Class
