''' <summary>
''' Registers the user: the form collects contact details and a four-part CdKey, checks that every
''' field is filled in, and rejects the key when ControllaCdKey returns True. It then fills the
''' registr.tpl template, loads the result in the wb1 browser control and reads the reply. Only a
''' reply not starting with "Errore" lets SalvaDati replace the Licenza table row. FlagRegistrazione
''' decides whether the form may close: only a successful registration or the exit button sets it.
''' Picking a language saves the choice and calls VisualizzaDati to relabel the controls.
''' </summary>
Public Class FrmRegistr
    Dim db As MyDb = New MyDb(2, FileArchvio, "", "", "", "")
    ''' <summary>
    ''' Stays False until registration succeeds or the user exits; FormClosing cancels every close
    ''' while it is False.
    ''' </summary>
    Dim FlagRegistrazione As Boolean
    ''' <summary>
    ''' Clean copies of the button images, taken before any text is drawn, so VisualizzaDati can
    ''' repaint over earlier captions.
    ''' </summary>
    Dim imgStart As Image
    Dim imgExit As Image

    Private Sub FrmRegistr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim NumeroLingue As String
        Dim N As Integer
        Dim Extl As String

        ' Vede quante lingue ci sono nel file risorse di sistema
        NumeroLingue = ReadResources("NumeroLingue", True)
        N = 0
        ' The clones must be taken before CmbLanguage.SelectedIndex is set below, because that can
        ' raise SelectedIndexChanged, which calls VisualizzaDati and draws imgStart.
        imgStart = btstart.Image.Clone
        imgExit = btexit.Image.Clone

        CmbLanguage.Items.Clear()
        For I As Integer = 1 To CInt(NumeroLingue)
            CmbLanguage.Items.Add(ReadResources("Lingua" & I.ToString & ".Descr", True))
            Extl = ReadResources("Lingua" & I.ToString & ".ext", True).Trim
            If Extl = LanguageSelected Then
                N = I
            End If
        Next
        ' If no extension matches, N stays 0 and the index becomes -1, leaving nothing selected.
        CmbLanguage.SelectedIndex = N - 1

        ''Inizializzazione dati
        FlagRegistrazione = False
        VisualizzaDati()
    End Sub

    Public Sub VisualizzaDati()

        Dim img As Graphics
        ' Drawing the saved clean image onto the live button image erases the caption drawn last
        ' time, so TextButton does not write new text over old.
        img = Graphics.FromImage(btstart.Image)
        img.DrawImage(imgStart, 0, 0)
        btstart.Refresh()

        img = Graphics.FromImage(btexit.Image)
        img.DrawImage(imgExit, 0, 0)
        btexit.Refresh()

        TextButton(CText("Avvio"), btstart, True)
        TextButton(CText("Uscita"), btexit, False)
        Me.Text = CText("Registrazione Utente")
        LbTitle.Text = CText("Registrazione Utente")
        LbUtente.Text = CText("Utente")
        LbNazione.Text = CText("Nazione")
        LbProvincia.Text = CText("Provincia")
        LbComune.Text = CText("Comune")
        LbCap.Text = CText("CAP")
        LbIndirizzo.Text = CText("Indirizzo")
        LbTelefono.Text = CText("Telefono")
        LbEmail.Text = CText("E-mail")
        LbDistributore.Text = CText("Distributore")
        LbAutorizzazione.Text = CText("Autorizzazione")
        ChkAutorizzo.Text = CText("Autorizzo")
    End Sub

    Private Sub CaricaNazioni()

    End Sub

    Private Sub LbProvincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbProvincia.Click

    End Sub

    Private Sub btstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btstart.Click
        ' Controllo Campi obbligatori

        Dim CdNumber As String
        ' Fields are checked in screen order. The first empty or whitespace-only one gets the
        ' message and focus, and nothing else runs.
        If TxtUtente.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Utente"), MsgBoxStyle.Exclamation)
            TxtUtente.Focus()
            Exit Sub
        End If

        If TxtNazione.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Nazione"), MsgBoxStyle.Exclamation)
            TxtNazione.Focus()
            Exit Sub
        End If
        If TxtProvincia.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Provincia"), MsgBoxStyle.Exclamation)
            TxtProvincia.Focus()
            Exit Sub
        End If
        If TxtComune.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Comune"), MsgBoxStyle.Exclamation)
            TxtComune.Focus()
            Exit Sub
        End If
        If TxtCap.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("CAP"), MsgBoxStyle.Exclamation)
            TxtCap.Focus()
            Exit Sub
        End If
        If TxtIndirizzo.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Indirizzo"), MsgBoxStyle.Exclamation)
            TxtIndirizzo.Focus()
            Exit Sub
        End If
        If TxtTelefono.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Telefono"), MsgBoxStyle.Exclamation)
            TxtTelefono.Focus()
            Exit Sub
        End If
        If TxtEMail.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Email"), MsgBoxStyle.Exclamation)
            TxtEMail.Focus()
            Exit Sub
        End If
        If TxtCd1.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("CdKey"), MsgBoxStyle.Exclamation)
            TxtCd1.Focus()
            Exit Sub
        End If
        If TxtCd2.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("CdKey"), MsgBoxStyle.Exclamation)
            TxtCd2.Focus()
            Exit Sub
        End If
        If TxtCd3.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("CdKey"), MsgBoxStyle.Exclamation)
            TxtCd3.Focus()
            Exit Sub
        End If
        If TxtCd4.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("CdKey"), MsgBoxStyle.Exclamation)
            TxtCd4.Focus()
            Exit Sub
        End If
        If TxtDistributore.Text.Trim.Length = 0 Then
            MsgBox(CText("Campo obbligatorio") & " : " & CText("Distributore"), MsgBoxStyle.Exclamation)
            TxtDistributore.Focus()
            Exit Sub
        End If

        ' The four key parts are joined with no separator, e.g. "1111","2222","3333","4444" gives
        ' "1111222233334444".
        CdNumber = TxtCd1.Text & TxtCd2.Text & TxtCd3.Text & TxtCd4.Text


        ' A True result from ControllaCdKey means the key is rejected, and registration stops
        ' here.
        If ControllaCdKey(CdNumber) Then
            MsgBox(CText("Cdkey non valido"))
            TxtCd1.Focus()
            Exit Sub
        End If

        ' Effettua scrittura sul registro di controllo
        Dim Flag As Boolean

        ' RegistrazioneWeb returns True when the server reported an error, so the form stays open
        ' and FlagRegistrazione stays False.
        Flag = RegistrazioneWeb()
        If Flag Then Exit Sub
        FlagRegistrazione = True
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns True on failure and False after the data has been saved locally. The template is
    ''' read from the startup folder, and the filled copy is written there as registr.html,
    ''' overwriting any previous copy.
    ''' </summary>
    Function RegistrazioneWeb() As Boolean
        Dim Strsend As String
        Dim Result As String
        Dim strm As String
        Dim HTML_REGISTR As String

        ' Scrive pagina HTML per richiesta checkcode
        HTML_REGISTR = Application.StartupPath & "\registr.tpl"
        Strsend = Application.StartupPath & "\registr.html"

        strm = My.Computer.FileSystem.ReadAllText(HTML_REGISTR)
        ' Field values are inserted into the template as typed, without trimming. Note that
        ' TxtProvincia fills the VAL_LOCALITA placeholder and TxtComune fills VAL_CITTA.
        strm = Replace(strm, "[[VAL_UTENTE]]", TxtUtente.Text)
        strm = Replace(strm, "[[VAL_NAZIONE]]", TxtNazione.Text)
        strm = Replace(strm, "[[VAL_INDIRIZZO]]", TxtIndirizzo.Text)
        strm = Replace(strm, "[[VAL_CAP]]", TxtCap.Text)
        strm = Replace(strm, "[[VAL_LOCALITA]]", TxtProvincia.Text)
        strm = Replace(strm, "[[VAL_CITTA]]", TxtComune.Text)
        strm = Replace(strm, "[[VAL_FORN]]", TxtDistributore.Text)
        strm = Replace(strm, "[[VAL_CDKEY1]]", TxtCd1.Text)
        strm = Replace(strm, "[[VAL_CDKEY2]]", TxtCd2.Text)
        strm = Replace(strm, "[[VAL_CDKEY3]]", TxtCd3.Text)
        strm = Replace(strm, "[[VAL_CDKEY4]]", TxtCd4.Text)
        strm = Replace(strm, "[[VAL_TELEFONO]]", TxtTelefono.Text)
        strm = Replace(strm, "[[VAL_EMAIL]]", TxtEMail.Text)
        strm = Replace(strm, "[[NUM_VERSIONE]]", "EOBD " & My.Application.Info.Version.ToString)
        strm = Replace(strm, "[[FL_AGG]]", "S")
        My.Computer.FileSystem.WriteAllText(Strsend, strm, False)
        wb1.Navigate(Strsend)
        ' These loops pump the message queue so the browser control can load the page. They end
        ' only once loading completes and the control is no longer busy.
        Do Until wb1.ReadyState = WebBrowserReadyState.Complete
            System.Windows.Forms.Application.DoEvents()
        Loop

        Do While wb1.IsBusy
            System.Windows.Forms.Application.DoEvents()
        Loop


        Result = wb1.Document.Body.OuterText
        ' Mid is 1-based, so this drops the first three characters of the page text before the
        ' reply is tested.
        Result = Mid(Result, 4)


        ' For an error reply, positions 1–6 hold "Errore" and the message shown starts at position
        ' 8, skipping one separator character.
        If Mid(Result, 1, 6) = "Errore" Then
            MsgBox(Mid(Result, 8), MsgBoxStyle.Critical, "Pegasus")
            Return True
        End If

        If Mid(Result, 1, 11) = "Check digit" Then
        Else
        End If
        SalvaDati()
        Return False
    End Function

    ''' <summary>
    ''' Saves the registration locally. Deleting every Licenza row first leaves the table holding
    ''' just the one row inserted here.
    ''' </summary>
    Private Sub SalvaDati()
        Dim Ct2 As MyDb
        Dim Sql As String
        Dim Cdnno As String

        Ct2 = New MyDb(2, FileArchvio, "", "", "", "")
        Cdnno = TxtCd1.Text & TxtCd2.Text & TxtCd3.Text & TxtCd4.Text
        ' The global CdKeyNumber keeps the four parts separated by single spaces. The database
        ' gets the unspaced Cdnno.
        CdKeyNumber = TxtCd1.Text & " " & TxtCd2.Text & " " & TxtCd3.Text & " " & TxtCd4.Text

        ' Cancella records licenza
        Sql = "Delete from Licenza"
        Ct2.EseguiSql(Sql)

        Sql = "Insert Into Licenza (Registrato,Utente,Nazione,Provincia,Comune,Cap,Indirizzo,Telefono,Email,Distributore,CdKey) values("
        ' Each value goes through MyDb.Apic before it is concatenated into the INSERT text, in the
        ' same order as the column list above.
        Sql = Sql & MyDb.Apic("S")
        Sql = Sql & "," & MyDb.Apic(TxtUtente.Text)
        Sql = Sql & "," & MyDb.Apic(TxtNazione.Text)
        Sql = Sql & "," & MyDb.Apic(TxtProvincia.Text)
        Sql = Sql & "," & MyDb.Apic(TxtComune.Text)
        Sql = Sql & "," & MyDb.Apic(TxtCap.Text)
        Sql = Sql & "," & MyDb.Apic(TxtIndirizzo.Text)
        Sql = Sql & "," & MyDb.Apic(TxtTelefono.Text)
        Sql = Sql & "," & MyDb.Apic(TxtEMail.Text)
        Sql = Sql & "," & MyDb.Apic(TxtDistributore.Text)
        Sql = Sql & "," & MyDb.Apic(Cdnno)
        Sql = Sql & ")"
        Ct2.EseguiSql(Sql)
    End Sub

    Private Sub FrmRegistr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling here blocks closing by any route, including the window's close box, until
        ' FlagRegistrazione is set.
        If Not FlagRegistrazione Then
            e.Cancel = True
        End If
    End Sub

    Private Sub ChkAutorizzo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAutorizzo.CheckedChanged
        ' The start button is usable only while the authorisation box is ticked. Its caption is
        ' redrawn with the matching flag each time the box changes.
        If ChkAutorizzo.Checked Then
            TextButton(CText("Avvio"), btstart, False)
            btstart.Enabled = True
        Else
            TextButton(CText("Avvio"), btstart, True)
            btstart.Enabled = False
        End If
    End Sub

    Private Sub btexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btexit.Click
        ' The flag must be set before Application.Exit, or FormClosing would cancel the close of
        ' this form.
        FlagRegistrazione = True
        Application.Exit()

    End Sub

    Private Sub CmbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLanguage.SelectedIndexChanged
        Dim Ext As String

        ' The combo index is 0-based and the resource entries are 1-based, hence the +1. The
        ' extension is stored in LanguageSelected and written to the registry, so the choice
        ' persists.
        Ext = ReadResources("Lingua" & (CmbLanguage.SelectedIndex + 1).ToString & ".ext", True).Trim
        LanguageSelected = Ext
        ScriviStringaRegistroStr(cRegistroStr, "Lingua", Ext)
        VisualizzaDati()
    End Sub


End Class
