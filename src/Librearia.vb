' Shared helpers for a Windows Forms program: they fill C1FlexGrid grids from fixed axis arrays or
' a DataTable, translate interface text through CommonLib, draw captions onto picture-box images,
' read and write string values under HKEY_CURRENT_USER, convert between dd/mm/yyyy text and
' yyyymmdd strings, send a mail with one attachment, center a panel and fade a form in.
' CaricaGriglia reads the module-level iColonne and iRighe arrays and raises the shared CaricaGrid
' flag while it fills a grid. The registry helpers do not throw: on failure they return a string
' that begins with two Chr(0) characters followed by the error text, so callers must check for
' that prefix.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Math
Imports System.Net.Mail
Imports System.Net
Imports C1.Win.C1FlexGrid
Imports Microsoft.Win32

Module Librearia
    ''' <summary>
    ''' Column header values: CaricaGriglia makes one grid column per entry, entry 0 being the
    ''' header column, so 21 entries give 20 data columns labelled 1 to 30.
    ''' </summary>
    Public iColonne() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 12, 14, 16, 18, 20, 22, 24, 26, 28, 30}
    ''' <summary>
    ''' Row header values: 16 entries give the header row plus 15 data rows labelled 1000 to 8000.
    ''' </summary>
    Public iRighe() As Integer = {0, 1000, 1500, 2000, 2500, 3000, 3500, 4000, 4500, 5000, 5500, 6000, 6500, 7000, 7500, 8000}

    Public Percorso As String = Application.StartupPath
    Public FileArchvioInst As String = IO.Path.Combine(Percorso, "Inst.mdb")
    Public FileArchvio As String = IO.Path.Combine(Percorso, "Arch0001.mdb")
    Public PercorsoMarche As String = IO.Path.Combine(Percorso, "Marche") & IO.Path.DirectorySeparatorChar

    Public FrameWidth = 569
    Public FrameHeigth = 344

    Public cVersione As Byte = 1
    Public cRelease As Byte = 5
    Public m_Skins As New Hashtable

    ''' <summary>
    ''' Set to True while CaricaGriglia fills a grid and set back to False before it returns.
    ''' </summary>
    Public CaricaGrid As Boolean = False

    Public PGAS As New TGAS

    Public cRegistroStr As String = "Software\IxviRa\Pegasus"

    Public GGiri As Double
    Public GTempoBenzina As Double
    Public Const TotMap = 1

    Public IsDiagnosiShowed As Boolean
#Region "Componenti"
    ''' <summary>
    ''' Dati is split on Chr(219) into row records and each record on Chr(218) into fields, with
    ''' record and field indexes matching grid row and column, so record 0 and field 0 are skipped;
    ''' it needs at least 16 records of 21 fields, or indexing throws.
    ''' </summary>
    Public Sub CaricaGriglia(ByVal grid As C1FlexGrid, ByVal Dati As String, Optional ByVal Resize As Boolean = False)
        If IsNothing(iColonne) Then Exit Sub
        If IsNothing(iRighe) Then Exit Sub

        CaricaGrid = True

        grid.Cols.Count = iColonne.Length
        grid.Rows.Count = iRighe.Length


        ' Integer division: a grid 630 wide with 21 columns gives 30 per column, and any remainder
        ' is left unused.
        Dim Wx As Integer = grid.Width \ iColonne.Length
        Dim Yx As Integer = grid.Height \ iRighe.Length
        Dim ii, i As Integer
        Dim j As Integer
        grid.Cols(0).Width = Wx
        For ii = 1 To iColonne.Length - 1
            grid.Item(0, ii) = iColonne(ii).ToString
            grid.Cols(ii).TextAlign = TextAlignEnum.CenterCenter
            grid.Cols(ii).Width = Wx
        Next
        For ii = 1 To iRighe.Length - 1
            grid.Item(ii, 0) = iRighe(ii)
            grid.Rows(ii).Height = Yx
        Next

        Dim rr As New Random
        ' Resize only resets the selection and the flag early; the data below is still loaded.
        If Resize Then
            grid.Col = 0
            grid.Row = 0
            CaricaGrid = False
        End If

        Dim ss As String = ""

        ' An empty Dati blanks every data cell instead of parsing.
        If Dati = "" Then
            For i = 1 To iColonne.Length - 1
                For ii = 1 To iRighe.Length - 1
                    grid.Item(ii, i) = ss
                Next
            Next
        Else


            For ii = 1 To iRighe.Length - 1
                Dim DatiInt() As String = Dati.Split(Chr(219))
                For i = 1 To iColonne.Length - 1
                    Dim DatiInt2() As String = DatiInt(ii).Split(Chr(218))
                    grid.Item(ii, i) = DatiInt2(i)
                Next
            Next
        End If

        grid.Col = 0
        grid.Row = 0
        CaricaGrid = False
    End Sub

    ''' <summary>
    ''' Lists the table's rows under the grid's header row, a field to a column from column 0, with
    ''' no row chosen until one is clicked.
    ''' </summary>
    Public Sub ElencaRighe(ByVal grid As C1FlexGrid, ByVal dtb As DataTable)
        ' Shrinking to the header row first drops rows from any earlier listing before the new
        ' count is set.
        grid.Rows.Count = 1
        grid.Rows.Count = dtb.Rows.Count + 1
        For r As Integer = 0 To dtb.Rows.Count - 1
            For c As Integer = 0 To dtb.Columns.Count - 1
                grid(r + 1, c) = dtb.Rows(r).Item(c).ToString
            Next
        Next
        grid.Row = 0
    End Sub

    ''' <summary>
    ''' With no language selected the result is empty, and "-" passes through untranslated; a key
    ''' with no resource comes back as language plus "." plus key, for example "IT" and "Salva" give
    ''' "IT.Salva".
    ''' </summary>
    Public Function CText(ByVal Testo As String) As String
        If IsNothing(CommonLib.LanguageSelected) Then Return ""
        If Testo = "-" Then Return Testo
        CText = CommonLib.ReadResources(Testo, False)
        If CText = "" Then
            CText = CommonLib.LanguageSelected + "." + Testo
        End If
    End Function

    ''' <summary>
    ''' The caption is painted into Pic.Image itself, which must not be Nothing, so it persists in
    ''' the bitmap and each call draws over what earlier calls left.
    ''' </summary>
    Public Sub TextButton(ByVal testo As String, ByVal Pic As PictureBox, Optional ByVal disabled As Boolean = False)
        Dim f As New Font("Trebuchet MS", 8, FontStyle.Bold)
        Dim B As Brush = IIf(disabled, Brushes.Gray, Brushes.Navy)
        Dim G As Graphics = Graphics.FromImage(Pic.Image)
        Dim S As String = testo
        Dim x As Integer
        Dim Y As Integer

        Dim SI As SizeF = G.MeasureString(S, f)
        ' Centers the text in the area to the right of the first 15 pixels: width 115 and text 60
        ' wide give (115 - 15 - 60) / 2 + 15 = 35; vertically it is centered and raised by one
        ' pixel.
        x = CInt((Pic.Width - 15 - SI.Width) / 2 + 15)
        Y = CInt((Pic.Height - SI.Height) / 2 - 1)

        G.DrawString(S, f, B, x, Y)
        G.Dispose()
        f.Dispose()

        Pic.Refresh()
    End Sub
#End Region

#Region "Registro"
    ''' <summary>
    ''' Opens the subkey for writing, creating it if absent, and returns the value or defaul when
    ''' the value does not exist.
    ''' </summary>
    Public Function LeggiStringaRegistro(ByVal Chiave As String, ByVal Valore As String, ByVal defaul As String) As String
        'legge un valore di tipo stringa(REG_SZ) nel registro di Windows

        Try
            Dim mykey As RegistryKey
            'apre o crea la key 
            mykey = Registry.CurrentUser.OpenSubKey(Chiave, True)
            'If key was not opened, create it
            If IsNothing(mykey) Then
                mykey = Registry.CurrentUser.CreateSubKey(Chiave)
            End If

            Dim s As String

            s = CStr(mykey.GetValue(Valore, defaul))

            mykey.Close()

            Return s
        Catch ex As Exception
            Return "" & Chr(0) & Chr(0) & "Errore: " & ex.Message & " " & ex.StackTrace
        End Try
    End Function

    ''' <summary>
    ''' Same key handling as LeggiStringaRegistro; returns an empty string on success.
    ''' </summary>
    Public Function ScriviStringaRegistroStr(ByVal Chiave As String, _
                                             ByVal Valore As String, _
                                             ByVal Contenuto As String) As String
        Try
            'scrive un valore di tipo stringa(REG_SZ) nel registro di Windows

            Dim mykey As RegistryKey
            'apre o crea la key 
            mykey = Registry.CurrentUser.OpenSubKey(Chiave, True)
            'If key was not opened, create it
            If IsNothing(mykey) Then
                mykey = Registry.CurrentUser.CreateSubKey(Chiave)
            End If

            mykey.SetValue(Valore, Contenuto)

            mykey.Close()

            Return ""
        Catch ex As Exception
            Return "" & Chr(0) & Chr(0) & "Errore: " & ex.Message & " " & ex.StackTrace
        End Try
    End Function
#End Region

#Region "Gestione data"
    ''' <summary>
    ''' Turns an eight-character yyyymmdd string into dd/mm/yyyy; Nothing or any other length gives
    ''' an empty string.
    ''' </summary>
    Public Function DtukToDataString(ByVal s As String) As String
        If IsNothing(s) Then Return ""
        If s.Length <> 8 Then Return ""
        Return Mid(s, 7, 2) + "/" + _
            Mid(s, 5, 2) + "/" + _
             Mid(s, 1, 4)
    End Function

    ''' <summary>
    ''' Expects dd/mm/yyyy at fixed positions and reorders it to yyyymmdd without checking the
    ''' value.
    ''' </summary>
    Public Function TxToDtuk(ByVal TX As TextBox) As String
        Dim ss As String = TX.Text
        If ss = "" Then Return ""
        TxToDtuk = Mid(ss, 7, 4) + Mid(ss, 4, 2) + Mid(ss, 1, 2)
    End Function

    Public Function DataToDtuk(ByVal dd As DateTime) As String
        Return dd.Year.ToString("0000") + _
            dd.Month.ToString("00") + _
            dd.Day.ToString("00")
    End Function

    ''' <summary>
    ''' Any text CInt rejects, including empty, non-numeric or out-of-range text, yields valDefault;
    ''' decimals are rounded by CInt.
    ''' </summary>
    Public Function StrToInt(ByVal s As String, Optional ByVal valDefault As Integer = 0) As Integer
        Try
            Dim rit As Integer
            rit = CInt(s)
            Return rit
        Catch ex As Exception
            Return valDefault
        End Try
    End Function

    ''' <summary>
    ''' Slashes are removed, then four digits (ddmm) return mmdd and eight digits (ddmmyyyy) return
    ''' yyyymmdd; any other length or an invalid day, month or year returns an empty string.
    ''' </summary>
    Public Function dataUK(ByVal a As String) As String
        Dim AA As Integer, GM As Integer, MM As Integer

        Dim b As String
        b = Replace(a, "/", "")

        a = b

        If Len(a) <> 4 And Len(a) <> 8 Then

            dataUK = ""
            Exit Function
        End If
        If Len(a) = 4 Then
            ' The four-digit result carries no year; the current year is used only for the
            ' February and year-range checks.
            a = Mid(a, 3, 2) & Mid(a, 1, 2)

            GM = Val(Mid(a, 3, 2))
            MM = Val(Mid(a, 1, 2))
            ' The year text is converted implicitly to Integer.
            AA = Date.Now.Year.ToString("0000")
        End If

        If Len(a) = 8 Then
            a = Mid(a, 5, 4) & Mid(a, 3, 2) & Mid(a, 1, 2)

            GM = Val(Mid(a, 7, 2))
            MM = Val(Mid(a, 5, 2))
            AA = Val(Mid(a, 1, 4))

        End If

        If GM < 1 Or GM > 31 Or MM < 1 Or MM > 12 Then
            dataUK = "" : Exit Function
        End If

        If MM = 4 Or MM = 6 Or MM = 9 Or MM = 11 Then

            If GM = 31 Then dataUK = "" : Exit Function
        End If

        Dim mfe As Integer

        ' Gregorian leap rule: divisible by 4, except centuries not divisible by 400, so 1900
        ' allows 28 days and 2000 allows 29.
        If MM = 2 Then
            mfe = 28
            If AA Mod 4 = 0 Then
                mfe = 29
            End If
            If AA Mod 100 = 0 Then
                mfe = 28
            End If
            If AA Mod 400 = 0 Then
                mfe = 29
            End If

            If GM > mfe Then dataUK = "" : Exit Function
        End If

        ' Years outside 1900 to 2200 are rejected even when the day and month are valid.
        If AA < 1900 Or AA > 2200 Then dataUK = "" : Exit Function
        dataUK = a
    End Function

#End Region

#Region "Conversioni di dati"


    ''' <summary>
    ''' The sender is also set as From and ReplyTo, and the SMTP login comes from the MailUtente and
    ''' MailPassword app settings; send results are shown in a message box and not rethrown.
    ''' </summary>
    Public Sub InviaMail(ByVal destinator As String, _
                         ByVal destName As String, _
                         ByVal fromName As String, _
                         ByVal fromAddress As String, _
                         ByVal subject As String, _
                         ByVal body As String, _
                         ByVal attachFile As String)
        Dim from As New MailAddress(fromAddress, fromName)
        Dim dest As New MailAddress(destinator, destName)
        Dim mail As New MailMessage
        With mail
            .Subject = subject
            .Sender = from
            .Body = body
            .From = from   ' chi spedisce       
            .ReplyTo = from ' a chi rispondere    
            .To.Add(dest)   ' destinatario
            .DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure
        End With

        ' The attachment is created before the Try, so a path that cannot be opened throws to the
        ' caller.
        Dim attach As New Attachment(attachFile)
        mail.Attachments.Add(attach)
        attach = Nothing

        Dim smtp As New SmtpClient("smtp.mail.example")
        Try
            smtp.Host = "smtp.mail.example"
            smtp.UseDefaultCredentials = False
            smtp.Credentials = New Net.NetworkCredential(System.Configuration.ConfigurationManager.AppSettings("MailUtente"), System.Configuration.ConfigurationManager.AppSettings("MailPassword"))


            smtp.Send(mail)
            MsgBox("Inviato con successo")
        Catch ex As InvalidOperationException
            MsgBox(ex.Message)
        Catch ex As SmtpFailedRecipientException
            MsgBox(ex.Message)
        Catch ex As SmtpException
            MsgBox(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            ' Disposing the message also disposes its attachment and releases the file.
            mail.Dispose()
            smtp.Dispose()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Centers using the fixed FrameWidth and FrameHeigth, not the panel's size: a form 1000 wide
    ''' gives (1000 - 569) / 2 = 215.5, stored as 216 by the Double-to-Integer conversion.
    ''' </summary>
    Public Sub CentraPanel(ByVal panel As Panel, ByVal form As Form)
        Dim introc, ingabult As Integer
        introc = (form.Size.Width - FrameWidth) / 2
        ingabult = (form.Size.Height - FrameHeigth) / 2
        panel.Left = introc
        panel.Top = ingabult
    End Sub

    ''' <summary>
    ''' Raises opacity from 0 to 0.99 in 100 steps of 50 milliseconds, blocking the calling thread
    ''' for about five seconds.
    ''' </summary>
    Public Sub EffettoForm(ByVal Form As Form)
        For i As Integer = 0 To 99
            Form.Opacity = i / 100
            Form.Update()
            System.Threading.Thread.Sleep(50)
        Next
    End Sub


End Module
