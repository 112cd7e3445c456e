Imports System
Imports C1.Win.C1FlexGrid
Imports NetChartDir
Imports System.Collections
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSettaggi
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents LblEmergenza As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents CmbEmergenza As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts at zero when the form is created.
    ''' </summary>
    Private CntMod As Integer       'Counter usato per verificare se sono stato fare delle modifiche 
    ''' <summary>
    ''' Starts False, so a freshly opened form reports no changes.
    ''' </summary>
    Private FlagMod As Boolean      'TRUE quando sonp state fate modifiche
    ''' <summary>
    ''' Until the first assignment this holds the default Date value, not a real modification time.
    ''' Read it only after a change has actually been recorded.
    ''' </summary>
    Private DateMod As Date         'Data e ora delle modifiche
    ''' <summary>
    ''' Starts False, so the first send is never blocked. If a send ends without clearing it, every
    ''' later send stays blocked.
    ''' </summary>
    Private waitForSetting As Boolean   'Posta a TRUE quando un settaggio è già stato inviato, lo mette a False quando è completato l'invio
    ''' <summary>
    ''' Declared as Integer, not Boolean, so it can hold more than two states. It starts at zero.
    ''' </summary>
    Private premutoShift As Integer     'Serve per controllare se è stato premuto SHIFT
    ''' <summary>
    ''' Starts False. Events raised while the controls are being filled in arrive before this
    ''' becomes True, and they can be told apart from user edits by checking this flag.
    ''' </summary>
    Private flagLoaded As Boolean   'TRUE quando il form è caricato
    ''' <summary>
    ''' Starts at zero. Being an Integer, it can count repeated failures, not just record that one
    ''' happened.
    ''' </summary>
    Private invioErrato As Integer  'Usato per tenere traccia degli errori in fase di invio dei settaggio
    ''' <summary>
    ''' ArrayList is a reference type, so assigning a list here shares it instead of copying it.
    ''' Changes made through aComp are seen by every other holder of the same list. Its items are
    ''' typed as Object and must be cast back before use. The field stays Nothing until a list is
    ''' assigned.
    ''' </summary>
    Private aComp As ArrayList       'Riferimento per l'array dei Componenti (passato)
    ''' <summary>
    ''' Zero until assigned. Any size computed from this value before then has no width to work
    ''' with.
    ''' </summary>
    Private PmainW As Integer   ' Width del Panel Principale
    ''' <summary>
    ''' Zero until assigned, like the stored width above.
    ''' </summary>
    Private PmainH As Integer   ' Height del PAnel Principale
End Class
