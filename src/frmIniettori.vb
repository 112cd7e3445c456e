' Shows the live state of eight injectors and two electrovalves, reading everything from
' FrmMain.elios.Iniettori and related members. Load wraps sixteen picture boxes in CProgressBar
' objects (red for petrol, light green for LPG), Shown fills fixed captions through
' VisualizzaDati, and AggiornaDati refreshes labels, LEDs and bars from the current data.
' AggiornaDati indexes barInjBenz and barInjGpl, so it must not run before Load has filled them.
' Clicking an injector button pauses the elios timer while its enable state is toggled.
Imports C1.Win.C1FlexGrid

Public Class frmIniettori
    'inserito il 5.09
    Private barInjBenz(8) As CProgressBar
    Private barInjGpl(8) As CProgressBar

    Public Sub VisualizzaDati()
        Dim Ctrl() As Control
        Dim idx As Integer
        Dim PicLedEle As PictureBox
        Dim LblValEle As Label
        Dim NomeCtrl As String
        'Inserisci descrizioni
        LblEle1.Text = CText("ElettrovalvolaMotore")
        LblEle2.Text = CText("ElettrovalvolaSerbatoio")

        ' Each Find takes Ctrl(0) without checking, so controls named PicBtnEle1/2, LedEle1/2 and
        ' LblValEle1/2 must exist somewhere on the form or an index error is thrown.
        For idx = 1 To 2 Step 1
            NomeCtrl = "PicBtnEle" & idx
            Ctrl = Me.Controls.Find(NomeCtrl, True)
            PicLedEle = Ctrl(0)
            PicLedEle.Image = ListBtnInj.Images.Item(IIf(True, 1, 0))
            NomeCtrl = "LedEle" & idx
            Ctrl = Me.Controls.Find(NomeCtrl, True)
            PicLedEle = Ctrl(0)
            PicLedEle.Image = ListLed.Images.Item(2)
            NomeCtrl = "LblValEle" & idx
            Ctrl = Me.Controls.Find(NomeCtrl, True)
            LblValEle = Ctrl(0)
            ' Gives "1 V" and "2 V"; AggiornaDati later overwrites these labels with the
            ' electrovalve values in mA.
            LblValEle.Text = idx & " V"
        Next
    End Sub

    Private Sub frmIniettori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Ctrl() As Control
        Dim idx As Integer
        Dim NomeCtrl As String
        Dim PBox As PictureBox

        ' Find searches nested containers (True), so the picture boxes PicBarInjB0 to PicBarInjB7
        ' may sit inside any panel, but each must exist.
        For idx = 0 To 7 Step 1
            NomeCtrl = "PicBarInjB" & idx
            Ctrl = Me.Controls.Find(NomeCtrl, True)
            PBox = Ctrl(0)
            barInjBenz(idx) = New CProgressBar
            barInjBenz(idx).Setup(PBox)
            ' AggiornaDati passes milliseconds times 10, so this range is set against that
            ' scaling.
            barInjBenz(idx).Max = 300
            barInjBenz(idx).colBarra = Brushes.Red
        Next

        For idx = 0 To 7 Step 1
            NomeCtrl = "PicBarInjG" & idx
            Ctrl = Me.Controls.Find(NomeCtrl, True)
            PBox = Ctrl(0)
            barInjGpl(idx) = New CProgressBar
            barInjGpl(idx).Setup(PBox)
            barInjGpl(idx).Max = 300
            barInjGpl(idx).colBarra = Brushes.LightGreen
        Next


    End Sub

    Private Sub LedInj6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Panel7_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub PanelIniettori_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub frmIniettori_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Librearia.CentraPanel(PanelIniettori, Me)
    End Sub

    Private Sub frmIniettori_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        VisualizzaDati()

    End Sub
    Public Sub AggiornaDati()
        Dim Ctrl() As Control
        Dim PicLedEle As PictureBox
        Dim LblValEle As Label
        Dim idx As Integer
        Dim NomeCtrl As String
        Dim stBenzina As Integer
        Dim stGpl As Integer
        Dim GrandChild As Control
        Dim ChildPanel As Panel

        'inserito il 30_09
        For idx = 0 To 7
            NomeCtrl = "PanelSubInj" & idx
            ' Searches only direct children of PanelIniettori, and then only direct children of
            ' each PanelSubInj panel, so these controls must not be nested any deeper.
            Ctrl = PanelIniettori.Controls.Find(NomeCtrl, False)
            ChildPanel = Ctrl(0)
            If FrmMain.elios.Iniettori(idx).Visible = True Then
                NomeCtrl = "PicBtnInj" & idx
                Ctrl = ChildPanel.Controls.Find(NomeCtrl, False)
                GrandChild = Ctrl(0)
                PicLedEle = GrandChild
                PicLedEle.Visible = True

                ' Image 1 when the injector is enabled, image 0 when disabled.
                PicLedEle.Image = ListBtnInj.Images.Item(IIf(FrmMain.elios.Iniettori(idx).Enabled, 1, 0))
                NomeCtrl = "TjBenz" & idx
                Ctrl = ChildPanel.Controls.Find(NomeCtrl, False)
                LblValEle = Ctrl(0)
                ' "#0.00#" keeps two to three decimals: 3.1 becomes "3.10", 3.1234 becomes
                ' "3.123".
                LblValEle.Text = Format(FrmMain.elios.Iniettori(idx).MsBenzina, "#0.00#")
                LblValEle.Update()
                LblValEle.Refresh()
                NomeCtrl = "TjGpl" & idx
                Ctrl = ChildPanel.Controls.Find(NomeCtrl, False)
                LblValEle = Ctrl(0)
                LblValEle.Text = Format(FrmMain.elios.Iniettori(idx).MsGpl, "#0.00#")
                LblValEle.Update()
                LblValEle.Refresh()
                NomeCtrl = "LedInj" & idx
                Ctrl = ChildPanel.Controls.Find(NomeCtrl, False)
                PicLedEle = Ctrl(0)

                ' An error takes priority: LED image 1 is shown whatever the enabled state,
                ' otherwise 2 when enabled and 0 when disabled.
                If FrmMain.elios.Iniettori(idx).Errore = True Then
                    PicLedEle.Image = ListLed.Images.Item(1)
                Else
                    PicLedEle.Image = ListLed.Images.Item(IIf(FrmMain.elios.Iniettori(idx).Enabled, 2, 0))
                End If

                LblValEle.Update()
                'inseriti il 5.09
                barInjBenz(idx).SetVal(FrmMain.elios.Iniettori(idx).MsBenzina * 10)
                barInjGpl(idx).SetVal(FrmMain.elios.Iniettori(idx).MsGpl * 10)
                NomeCtrl = "LblSingCorr" & idx
                ' Searched from the form with nesting, unlike the panel-local lookups above.
                Ctrl = Me.Controls.Find(NomeCtrl, True)
                LblValEle = Ctrl(0)
                LblValEle.Text = FrmMain.elios.Iniettori(idx).Correzione
                LblValEle.Update()
                LblValEle.Refresh()

            Else
                NomeCtrl = "PicBtnInj" & idx
                Ctrl = ChildPanel.Controls.Find(NomeCtrl, False)
                GrandChild = Ctrl(0)
                PicLedEle = GrandChild
                PicLedEle.Visible = False

            End If
        Next

        stBenzina = FrmMain.elios.stElettrovalvola1
        ' Both electrovalve values are shown as raw numbers with a " mA" suffix.
        LblValEle1.Text = FrmMain.elios.stElettrovalvola1 & " mA"
        stGpl = FrmMain.elios.stElettrovalvola2
        LblValEle2.Text = FrmMain.elios.stElettrovalvola2 & " mA"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PicBtnInj0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicBtnInj0.Click, PicBtnInj1.Click, PicBtnInj2.Click, PicBtnInj3.Click, PicBtnInj4.Click, PicBtnInj5.Click, PicBtnInj6.Click, PicBtnInj7.Click
        Dim idx As Integer

        idx = 0

        'modificato il 03. 11
        FrmMain.elios.StopTimer()
        System.Threading.Thread.Sleep(500)
        'Abilita o disabilita tutti gli iniettori
        'per verificare il funzionamento
        FrmMain.elios.AbilitaIniettore = True       'first true
        ' At most three ChangeEnable calls, fewer if AbilitaIniettore becomes False first; the
        ' clicked PictureBox's Tag selects the injector.
        While (FrmMain.elios.AbilitaIniettore = True And idx < 3)
            FrmMain.elios.ChangeEnable(CType(sender, PictureBox).Tag)
            System.Threading.Thread.Sleep(500)
            idx += 1
        End While
        FrmMain.elios.StarTimer()
    End Sub

End Class
