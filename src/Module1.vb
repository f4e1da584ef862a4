Option Explicit On

''' <summary>
''' Shared state and routines for the board, the header, the smorfia and the settings file, all
''' acting on the default instances FrmMain and FrmSetup.
''' </summary>
Module Module1

    'Variabili
    Public MyPath As String = Application.StartupPath                                                                                                'PATH corrente
    Public MyFont As Font                                                                                                                          'Carattere per Tutti
    Public MyMsg As String = "Messaggio Intestazione Iniziale"                                                                                     'Messaggio Intestazione Tombola
    Public NumLbl As Integer = 1                                                                                                                     'Numeratore Label
    ''' <summary>
    ''' One entry per CRLF-separated line of the chosen smorfia file; Nothing until a file has been
    ''' read.
    ''' </summary>
    Public TmpSmorfia() As String                                                                                                                    'Temporaneo Smorfia
    Public FlgSmorfia As Boolean                                                                                                                     'Flag Smorfia
    Public TmpImpo() As String                                                                                                                       'Temporaneo Impostazione
    ''' <summary>
    ''' MyR, MyG and MyB are filled by SistemaColore. Short allows values that FromArgb rejects.
    ''' </summary>
    Public MyR As Short                                                                                                                              'Variabile RGB Rosso
    Public MyG As Short                                                                                                                              'Variabile RGB Verde
    Public MyB As Short                                                                                                                              'Variabile RGB Blu

    'Pulizia Funzioni
    Public Sub Cancella_Tabellone()

        'Messagio conferma cancellazione
        If MsgBox("Vuoi iniziare un nuovo gioco? " &
                  vbLf + vbLf + "by Qualador Gen.2017", MsgBoxStyle.YesNo, "CANCELLA TABELLONE") = vbNo Then Exit Sub

        'Ripristino delle label del tabellone
        For Each CtrCanc As Object In FrmMain.Tabellone.Controls
            ' Only the text is cleared; the Tag still holds each cell's number.
            If TypeOf (CtrCanc) Is Label Then
                CtrCanc.text = ""
            End If
        Next

        'Azzeramento estrazione
        FrmMain.LblNumEst.Text = CStr(0)
        FrmMain.LblTotNum.Text = CStr(0)
        FrmMain.TxtSeqNum.Text = ""

        'Azzeramento smorfia visibile
        FrmMain.LblSmorfia.Text = "Smorfia On"
        ' Reapplies the top alignment, and replaces "Smorfia On" with "Smorfia non caricata" when
        ' no smorfia is loaded.
        If FrmMain.LblSmorfia.Visible Then VisualizzaSmorfiaTabellone(True)

    End Sub
    Public Sub CreaTabellone()

        'Genera le Label delle cifre del tabellone
        For NumLabel As Short = 1 To 90
            ' The numbering comes from NumLbl, not from the loop variable. NumLbl is not reset
            ' here, so a second call would continue from 91.
            CreaLabel(1, 1, 1, 1, "")
        Next

    End Sub
    Public Sub CreaLabel(PosX As Integer, PosY As Integer, DimX As Integer, DimY As Integer, Mes As String)

        'Genera le Label
        Dim TmpLbl As New Label

        'Proprietà del tipo Label
        With TmpLbl
            ' With NumLbl starting at 1, the first label is "Lbl1" and shows "1".
            .Name = "Lbl" + CStr(NumLbl)                                    'Proprietà Nome x identificare la Label, un attershot x gestire le Label senza estrarre il tipo controllo
            .Tag = NumLbl                                                   'Proprietà Numerica x identificare una Label, tipo Id, e non ripeterla al CLICK cronometro
            .BackColor = Color.White                                        'Proprietà Sfondo Colore Bianco
            .BorderStyle = BorderStyle.FixedSingle                          'Proprietà Bordo Colore Nero
            .TextAlign = ContentAlignment.MiddleCenter                      'Proprietà Allineamento al Centro
            .Location = New Point(PosX, PosY)                               'Proprività mappatura, posizione sul Form
            ' The Tag holds an Integer; CType turns it into the displayed text.
            .Text = CType(.Tag, String)                                     'Assegna Numerco da Proprietà Tag alla Proprietà Text
            NumLbl += 1                                                     'Incremento Numerico per nuove Label
        End With

        'Trasferimento contenuto Variabile Temporanea al Panel
        FrmMain.Tabellone.Controls.Add(TmpLbl)                                                                                     'Visualizza nuove Label nel Tabellone

    End Sub
    ''' <summary>
    ''' LblNumEst moves its text to the top while the smorfia label is shown, and back to the middle
    ''' when it is hidden.
    ''' </summary>
    Public Sub VisualizzaSmorfiaTabellone(Smorfia As Boolean)

        'Visualizzazione Nr.2 Smorfia sul Tabellone
        If Smorfia Then
            FrmMain.LblSmorfia.Visible = True
            FrmMain.LblNumEst.TextAlign = ContentAlignment.TopCenter
            If IsNothing(TmpSmorfia) Then FrmMain.LblSmorfia.Text = "Smorfia non caricata"
        Else
            FrmMain.LblSmorfia.Visible = False
            FrmMain.LblNumEst.TextAlign = ContentAlignment.MiddleCenter
        End If

    End Sub
    Public Sub MsgIntestazione()

        'Mostra Messaggio Intestazione e Modifica
        Dim TxtMsg As String
        TxtMsg = InputBox("Inserisci il messaggio da visualizzare.", "MESSAGGIO INTESTAZIONE", FrmMain.LblIntestazione.Text)
        ' Cancel returns "", so the header is left unchanged and cannot be set to empty. MyMsg
        ' changes with the label, since FrmMain_Paint sets the label from it.
        If Not TxtMsg = "" Then MyMsg = TxtMsg : FrmMain.LblIntestazione.Text = TxtMsg

    End Sub

    'File INI Funzioni
    Public Sub CaricaImpostazioni(FileIni As String)

        On Error GoTo Errore
        Dim LineaString As String = ""
        Dim Impostazione As String = ""
        Dim Scelta As Short

        'Variabile FLAG Caricamento Smorfia
        FlgSmorfia = False

        'Lettura e caricamento File INI
        Impostazione = My.Computer.FileSystem.ReadAllText(MyPath & "\Service\TombolaSemplice.ini")

        'Controlla se il file è vuoto
        If Impostazione = "" Then
            ' An empty file changes nothing, and FlgSmorfia has already been set to False.
            Exit Sub
        End If

        'Riempie Array Smorfia e Elabora File INI
        TmpImpo = Split(Impostazione, vbCrLf)

        'Estrapola dati e sistema le proprietà
        For Each TmpLineaString In TmpImpo

            'Leggi Singola linea del File INI
            Impostazione = TmpLineaString

            'Salta linea vuota
            If Impostazione = "" Then
            Else
                'Blocca fine File INI
                If Impostazione = "(c) Qualador" Then Exit Sub

                'Estrai Dati String per Impostazione Proprietà, Smorfia e Colori
                Scelta = CShort(Mid(Impostazione, 1, InStr(Impostazione, " ") - 1))


                'Blocca il .Trim se linea vuota
                If Impostazione <> "" Then
                    ' Mid is one-based, so starting at Length-4 keeps the last five characters: "2
                    ' Smorfia: Italiana" gives "liana" and "2 Smorfia: Napoletana" gives "etana".
                    LineaString = Trim(Mid(Impostazione, Impostazione.Length - 4, Impostazione.Length))          'Controlla l'ultima parola stringa es. (...al Tabellone: italiana)
                End If

                'SISTEMA DATI FILE INI NEL PROGRAMMA
                Select Case Scelta

                    ' Italian is chosen only when the line ends in "liana"; any other ending loads
                    ' the Neapolitan file.
                    Case 2
                        'Caricamento smorfia
                        If LineaString = "liana" Then
                            'Italiana
                            Impostazione = My.Computer.FileSystem.ReadAllText(MyPath & "\Service\SmorfiaIta.txt")
                            ' If reading the smorfia file fails, Resume Next lands here with
                            ' Impostazione still holding the settings line, so this match means
                            ' the file was not read.
                            If Impostazione = "2 Smorfia: Italiana" Then
                                FrmMain.LblSmorfia.Text = "Smorfia non caricata"
                                FlgSmorfia = False
                            Else
                                TmpSmorfia = Split(Impostazione, vbCrLf)
                                FrmSetup.SmorfiaIta.Checked = True
                                FrmMain.LblSmorfia.Text = "Smorfia caricata"
                                FlgSmorfia = True
                            End If
                        Else
                            'Napoletana
                            Impostazione = My.Computer.FileSystem.ReadAllText(MyPath & "\Service\SmorfiaNap.txt")
                            ' Same check as the Italian branch; a failed read leaves the settings
                            ' line in Impostazione and it is reported as not loaded.
                            If Impostazione = "2 Smorfia: Napoletana" Then
                                FrmMain.LblSmorfia.Text = "Smorfia non caricata"
                                FlgSmorfia = False
                            Else
                                TmpSmorfia = Split(Impostazione, vbCrLf)
                                FrmSetup.SmorfiaNap.Checked = True
                                FrmMain.LblSmorfia.Text = "Smorfia caricata"
                                FlgSmorfia = True
                            End If
                        End If


                    ' From here on each case takes the value after ": ". IndexOf is zero-based and
                    ' Mid one-based, so +3 reaches the first character after the colon and space;
                    ' "3 Smorfia visibile: True" gives "True".
                    Case 3
                        'Visualizzazione Smorfia
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        ' Reads back the "True"/"False" text that CStr wrote for the Visible
                        ' property.
                        FrmMain.LblSmorfia.Visible = CBool(Impostazione)

                    Case 4
                        'Messaggio Intestazione
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        MyMsg = Impostazione
                        ' Reverses the save step, turning each "|" back into a line break. A "|"
                        ' typed in the header also comes back as a break.
                        MyMsg = Replace(MyMsg, "|", vbCr)

                    Case 5
                        'Carattere del messaggio di intestazione
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblIntestazione)

                    Case 6
                        'Carattere delle Label del Tabellone
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblCelle)
                        'Applica Carattere
                        Dim TmpStyle As FontStyle = FrmMain.LblCelle.Font.Style             'Estrai dati
                        ' LblCelle acts as the template: its font and colours are copied to every
                        ' Label on the board.
                        For Each TmpCtrl As Object In FrmMain.Tabellone.Controls            'Scansiona controlli per trovare Label
                            If TypeOf TmpCtrl Is Label Then
                                TmpCtrl.font = New Font(FrmMain.LblCelle.Font, TmpStyle)    'Applica il font caratteri
                                TmpCtrl.forecolor = FrmMain.LblCelle.ForeColor              'Applica colore fronte Label
                                TmpCtrl.backcolor = FrmMain.LblCelle.BackColor              'Applica colore sfondo Label
                            End If
                        Next

                    Case 7
                        'Carattere della Smorfia nel Tabellone
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblSmorfia)

                    Case 8
                        'Carattere dell'ultimo numero estratto
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblNumEst)

                    Case 9
                        'Carattere della Label con numeri estratti
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.TxtSeqNum)

                    Case 10
                        'Carattere della Label numeri totali nel Tabellone
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblTotNum)

                    Case 11
                        'Carattere della Label data e ora
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblDataOra)

                    Case 12
                        'Carattere dei Comandi Testuali
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.CmdAiuto)
                        'Applica Carattere
                        For Each TmpCtrl2 As Object In FrmMain.PanelCmd.Controls           'Scansiona controlli per trovare i Pulsanti
                            If TypeOf TmpCtrl2 Is Button Then
                                TmpCtrl2.Font = FrmMain.CmdAiuto.Font                       'Applica il font caratteri
                                TmpCtrl2.ForeColor = FrmMain.CmdAiuto.ForeColor             'Applica colore fronte
                                TmpCtrl2.BackColor = FrmMain.CmdAiuto.BackColor             'Applica colore sfondo
                            End If
                        Next

                    Case 13
                        'Carattere label autore
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        EstraiDatiCarattere(Impostazione, FrmMain.LblBy)

                    ' Colours are either ToArgb integers, as saved (e.g. -1 for opaque white), or
                    ' text containing R, G and B for SistemaColore. A negative integer contains
                    ' none of those letters.
                    Case 14
                        'Colore sfondo finestra principale
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        'Controllo lunghezza stringa se è RGB
                        If Impostazione.Contains("R") And Impostazione.Contains("G") And Impostazione.Contains("B") Then
                            SistemaColore(Impostazione)
                            ' FromArgb raises an error for a component outside 0 to 255; the error
                            ' handler below reports it.
                            FrmMain.BackColor = Color.FromArgb(MyR, MyG, MyB)
                        Else
                            'Sistema Colore Nativo
                            FrmMain.BackColor = Color.FromArgb(CInt(Impostazione))
                        End If

                    Case 15
                        'Colore sfondo tabellone
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        'Controllo lunghezza stringa se è RGB
                        If Impostazione.Contains("R") And Impostazione.Contains("G") And Impostazione.Contains("B") Then
                            SistemaColore(Impostazione)
                            FrmMain.Tabellone.BackColor = Color.FromArgb(MyR, MyG, MyB)
                        Else
                            'Sistema Colore Nativo
                            FrmMain.Tabellone.BackColor = Color.FromArgb(CInt(Impostazione))
                        End If

                    Case 16
                        'Colore sfondo pannello laterale
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        'Controllo lunghezza stringa se è RGB
                        If Impostazione.Contains("R") And Impostazione.Contains("G") And Impostazione.Contains("B") Then
                            SistemaColore(Impostazione)
                            FrmMain.PanelLaterale.BackColor = Color.FromArgb(MyR, MyG, MyB)
                        Else
                            'Sistema Colore Nativo
                            FrmMain.PanelLaterale.BackColor = Color.FromArgb(CInt(Impostazione))
                        End If

                    Case 17
                        'Colore sfondo comandi testuali
                        Impostazione = Mid(Impostazione, Impostazione.IndexOf(": ") + 3, Impostazione.Length)
                        'Controllo lunghezza stringa se è RGB
                        If Impostazione.Contains("R") And Impostazione.Contains("G") And Impostazione.Contains("B") Then
                            SistemaColore(Impostazione)
                            FrmMain.PanelCmd.BackColor = Color.FromArgb(MyR, MyG, MyB)
                        Else
                            'Sistema Colore Nativo
                            FrmMain.PanelCmd.BackColor = Color.FromArgb(CInt(Impostazione))
                        End If

                End Select
            End If
        Next

        'Esci senza errori
        Exit Sub

Errore:
        MsgBox("! ! ! ATTENZIONE ! ! ! " & vbLf &
               "Errore nr.: " & CStr(Err.Number) & ", " & Err.Description & vbLf & vbLf & vbLf & "by Qualador giu.2017", vbOKOnly, "CARICA IMPOSTAZIONI")
        ' Resume Next continues after the failing statement, so a bad line shows a message and the
        ' remaining lines are still processed. A missing settings file resumes at the empty check,
        ' and since Impostazione is still "" the sub ends there.
        Resume Next

    End Sub
    Public Sub SalvaImpostazioni(FileIni As String)

        On Error GoTo Errore
        Dim TmpSave As String = "0 File creato con il programma Tombola Semplice" + vbCrLf            'Solo Accapo
        ' Keys 0 and 1 match no Case when loading, so the date is only informational.
        TmpSave &= "1 Data di creazione: " & CStr(Now) + vbCrLf                                        'Creazione file INI con data
        If FrmSetup.SmorfiaIta.Checked Then
            '2 Smorfie: Italiana
            TmpSave &= "2 Smorfia: Italiana" & vbCrLf                                                  'Upload smorfia Nr.2
        Else
            'Smorfia Napoletana
            TmpSave &= "2 Smorfia: Napoletana" & vbCrLf                                                'Upload smorfia Nr.2
        End If
        ' CStr writes "True"/"False", which CBool reads back in Case 3.
        TmpSave &= "3 Smorfia visibile: " & CStr(FrmMain.LblSmorfia.Visible) + vbCrLf                                              'Visualizza Smorfia Nr.2 nel tabellone
        ' Line breaks become "|" so the header fits on a single line of the settings file.
        TmpSave &= "4 Intestazione: " & Replace(FrmMain.LblIntestazione.Text, vbCr, "|") + vbCrLf      'Solo intestazione e accapo
        ' Int(Size + 0.5) rounds to the nearest whole point: 11.5 becomes 12 and 11.25 becomes 11.
        TmpSave &= "5 Carattere Intestazione: " & FrmMain.LblIntestazione.Font.Name & "|" & CStr(Int(FrmMain.LblIntestazione.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblIntestazione.Font.Bold) & "|" &
                                                   CStr(FrmMain.LblIntestazione.Font.Italic) & "|" & CStr(FrmMain.LblIntestazione.ForeColor.ToArgb) & "|" &
                                                   CStr(FrmMain.LblIntestazione.BackColor.ToArgb) & vbCrLf                                                  'Caratteri Intestazione
        TmpSave &= "6 Carattere Tabellone: " & FrmMain.LblCelle.Font.Name & "|" & CStr(Int(FrmMain.LblCelle.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblCelle.Font.Bold) & "|" &
                                                CStr(FrmMain.LblCelle.Font.Italic) & "|" & CStr(FrmMain.LblCelle.ForeColor.ToArgb) & "|" &
                                                CStr(FrmMain.LblCelle.BackColor.ToArgb) & vbCrLf                                                            'Caratteri dei numeri sul tabellone
        TmpSave &= "7 Carattere Smorfia Tabellone: " & FrmMain.LblSmorfia.Font.Name & "|" & CStr(Int(FrmMain.LblSmorfia.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblSmorfia.Font.Bold) & "|" &
                                                       CStr(FrmMain.LblSmorfia.Font.Italic) & "|" & CStr(FrmMain.LblSmorfia.ForeColor.ToArgb) & "|" &
                                                       CStr(FrmMain.LblSmorfia.BackColor.ToArgb) & vbCrLf                                                 'Caratteri della Smorfia nel Tabellone
        TmpSave &= "8 Carattere Ultimo Estratto: " & FrmMain.LblNumEst.Font.Name & "|" & CStr(Int(FrmMain.LblNumEst.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblNumEst.Font.Bold) & "|" &
                                                    CStr(FrmMain.LblNumEst.Font.Italic) & "|" & CStr(FrmMain.LblNumEst.ForeColor.ToArgb) & "|" &
                                                    CStr(FrmMain.LblNumEst.BackColor.ToArgb) & vbCrLf                                              'Caratteri numeri estrazione
        TmpSave &= "9 Carattere Numeri Estratti: " & FrmMain.TxtSeqNum.Font.Name & "|" & CStr(Int(FrmMain.TxtSeqNum.Font.Size + 0.5)) & "|" & CStr(FrmMain.TxtSeqNum.Font.Bold) & "|" &
                                                      CStr(FrmMain.TxtSeqNum.Font.Italic) & "|" & CStr(FrmMain.TxtSeqNum.ForeColor.ToArgb) & "|" &
                                                      CStr(FrmMain.TxtSeqNum.BackColor.ToArgb) & vbCrLf                                         'Caratteri sequenze numeriche
        TmpSave &= "10 Carattere Totale Numeri: " & FrmMain.LblTotNum.Font.Name & "|" & CStr(Int(FrmMain.LblTotNum.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblTotNum.Font.Bold) & "|" &
                                                     CStr(FrmMain.LblTotNum.Font.Italic) & "|" & CStr(FrmMain.LblTotNum.ForeColor.ToArgb) & "|" &
                                                     CStr(FrmMain.LblTotNum.BackColor.ToArgb) & vbCrLf                                          'Caratteri numero Estratto
        TmpSave &= "11 Carattere Data e Ora: " & FrmMain.LblDataOra.Font.Name & "|" & CStr(Int(FrmMain.LblDataOra.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblDataOra.Font.Bold) & "|" &
                                                 CStr(FrmMain.LblDataOra.Font.Italic) & "|" & CStr(FrmMain.LblDataOra.ForeColor.ToArgb) & "|" &
                                                 CStr(FrmMain.LblDataOra.BackColor.ToArgb) & vbCrLf                                               'Caratteri data/ora
        TmpSave &= "12 Carattere dei Comandi Testuali: " & FrmMain.CmdAiuto.Font.Name & "|" & CStr(Int(FrmMain.CmdAiuto.Font.Size + 0.5)) & "|" & CStr(FrmMain.CmdAiuto.Font.Bold) & "|" &
                                                       CStr(FrmMain.CmdAiuto.Font.Italic) & "|" & CStr(FrmMain.CmdAiuto.ForeColor.ToArgb) & "|" &
                                                       CStr(FrmMain.CmdAiuto.BackColor.ToArgb) & vbCrLf                                               'Caratteri comandi testuali
        TmpSave &= "13 Carattere label by Qualador: " & FrmMain.LblBy.Font.Name & "|" & CStr(Int(FrmMain.LblBy.Font.Size + 0.5)) & "|" & CStr(FrmMain.LblBy.Font.Bold) & "|" &
                                                        CStr(FrmMain.LblBy.Font.Italic) & "|" & CStr(FrmMain.LblBy.ForeColor.ToArgb) & "|" &
                                                        CStr(FrmMain.LblBy.BackColor.ToArgb) & vbCrLf                                               'Caratteri label autore
        ' ToArgb gives a signed integer, which the loader turns back into a colour with CInt and
        ' FromArgb.
        TmpSave &= "14 Sfondo Finestra Principale: " & CStr(FrmMain.BackColor.ToArgb) & vbCrLf                                           'Sfondo finestra principlae
        TmpSave &= "15 Sfondo Tabellone: " & CStr(FrmMain.Tabellone.BackColor.ToArgb) & vbCrLf                                          'Sfondo tabellone
        TmpSave &= "16 Sfondo Pannello Laterale: " & CStr(FrmMain.PanelLaterale.BackColor.ToArgb) & vbCrLf                              'Sfondo pannello laterale (vicino comandi)
        TmpSave &= "17 Sfondo Pannello Comandi: " & CStr(FrmMain.PanelCmd.BackColor.ToArgb) & vbCrLf                                    'Sfondo pannello comandi
        ' This closing text must match exactly what CaricaImpostazioni compares against. It stops
        ' the loop before its first word would be parsed as a number.
        TmpSave &= "(c) Qualador"                                                                                                       'Progettista
        ' The False argument overwrites the whole file each time.
        My.Computer.FileSystem.WriteAllText(MyPath & "\Service\TombolaSemplice.ini", TmpSave, False)
        Exit Sub

Errore:
        MsgBox("! ! ! ATTENZIONE ! ! ! " & vbLf &
               "Errore nr.: " & CStr(Err.Number) & ", " & Err.Description & vbLf & vbLf & vbLf & "by Qualador giu.2017", vbOKOnly, "SALVA IMPOSTAZIONI")
        ' A failure while building a line skips only that statement; a failure while writing goes
        ' on to Exit Sub after the message.
        Resume Next

    End Sub
    ''' <summary>
    ''' TmpCar has the form Name|Size|Bold|Italic|Fore|Back, as SalvaImpostazioni writes it. For
    ''' example, "Arial|12|True|False|-16777216|-1" gives Arial 12 bold, black text on white.
    ''' </summary>
    Public Sub EstraiDatiCarattere(TmpCar As Object, TmpObj1 As Object)

        ' InStr is one-based, so subtracting 1 gives the length of the first field: "Arial|12|..."
        ' gives 5, and Mid returns "Arial".
        Dim TmpPosy1 As Short = CShort(InStr(CStr(TmpCar), "|") - 1)
        Dim TmpVar1 As String = Mid(CStr(TmpCar), 1, TmpPosy1)
        ' Drops the field and its "|" separator, so "Arial|12|..." becomes "12|...".
        TmpCar = TmpCar.Remove(0, TmpPosy1 + 1)
        TmpPosy1 = CShort(InStr(CStr(TmpCar), "|") - 1)
        ' The size is parsed with CSng. The whole-number sizes written on save convert directly.
        TmpObj1.Font = New Font(TmpVar1, CSng(Mid(CStr(TmpCar), 1, TmpPosy1)))
        ' TmpVar2 keeps the font with only name and size, and serves as the base for the style
        ' flags below; italic is added to the style already set, so bold stays.
        Dim TmpVar2 As Font = CType(TmpObj1.font, Font)      'Nuova Variabile Temporanea

        TmpCar = TmpCar.Remove(0, TmpPosy1 + 1)
        TmpPosy1 = CShort(InStr(CStr(TmpCar), "|") - 1)
        TmpVar1 = Mid(CStr(TmpCar), 1, TmpPosy1)
        If CBool(TmpVar1) Then TmpObj1.Font = New Font(TmpVar2, FontStyle.Bold)

        TmpCar = TmpCar.Remove(0, TmpPosy1 + 1)
        TmpPosy1 = CShort(InStr(CStr(TmpCar), "|") - 1)
        TmpVar1 = Mid(CStr(TmpCar), 1, TmpPosy1)
        If CBool(TmpVar1) Then TmpObj1.Font = New Font(TmpVar2, TmpObj1.Font.Style Or FontStyle.Italic)

        TmpCar = TmpCar.Remove(0, TmpPosy1 + 1)
        TmpPosy1 = CShort(InStr(CStr(TmpCar), "|") - 1)
        TmpVar1 = Mid(CStr(TmpCar), 1, TmpPosy1)
        'Controllo lunghezza stringa se è RGB
        If TmpVar1.Contains("R") And TmpVar1.Contains("G") And TmpVar1.Contains("B") Then
            SistemaColore(TmpVar1)
            TmpObj1.ForeColor = Color.FromArgb(MyR, MyG, MyB)
        Else
            'Sistema Colore Nativo
            TmpObj1.ForeColor = Color.FromArgb(CInt(TmpVar1))
        End If

        TmpCar = TmpCar.Remove(0, TmpPosy1 + 1)
        ' After four separators the remainder is the background colour, which has no trailing "|".
        TmpVar1 = CStr(TmpCar)
        'Controllo lunghezza stringa se è RGB
        If TmpVar1.Contains("R") And TmpVar1.Contains("G") And TmpVar1.Contains("B") Then
            SistemaColore(TmpVar1)
            TmpObj1.BackColor = Color.FromArgb(MyR, MyG, MyB)
        Else
            'Sistema Colore Nativo
            TmpObj1.BackColor = Color.FromArgb(CInt(TmpVar1))
        End If

    End Sub
    ''' <summary>
    ''' Drops the first six characters, then reads R between "R=" and "G=", G between "G=" and "B=",
    ''' and B up to but not including the last character.
    ''' </summary>
    Public Sub SistemaColore(TmpColor As String)

        'Ricava il colore dalla stringa letta dal file INI
        TmpColor = Mid(TmpColor, 7, TmpColor.Length)

        'Controllo lunghezza stringa se è RGB
        If TmpColor.Contains("R") And TmpColor.Contains("G") And TmpColor.Contains("B") Then
            Dim Passo1 As Short = CShort(TmpColor.IndexOf("R=") + 2)
            Dim Passo2 As Short = CShort(TmpColor.IndexOf("G="))
            MyR = CShort(TmpColor.Substring(Passo1, Passo2 - Passo1))
            Passo1 = CShort(TmpColor.IndexOf("G=") + 2)
            Passo2 = CShort(TmpColor.IndexOf("B="))
            MyG = CShort(TmpColor.Substring(Passo1, Passo2 - Passo1))
            Passo1 = CShort(TmpColor.IndexOf("B=") + 2)
            Passo2 = CShort(TmpColor.Length - 1)
            ' Length-1 excludes the final character, so the text must have exactly one character
            ' after the blue value.
            MyB = CShort(TmpColor.Substring(Passo1, Passo2 - Passo1))
        End If

    End Sub

    'Scelta smorfia
    Public Sub SceltaSmorfia()

        On Error GoTo Errore

        Dim TmpReadSmorfia As String

        If FrmSetup.SmorfiaIta.Checked Then
            'Smorfia Italiana
            TmpReadSmorfia = My.Computer.FileSystem.ReadAllText(MyPath & "\Service\SmorfiaIta.txt")
        Else
            'Smorfia napoletana
            TmpReadSmorfia = My.Computer.FileSystem.ReadAllText(MyPath & "\Service\SmorfiaNap.txt")
        End If
        ' After a read error Resume Next lands here with TmpReadSmorfia still Nothing, so the
        ' previously loaded smorfia stays.
        If Not IsNothing(TmpReadSmorfia) Then
            TmpSmorfia = Split(TmpReadSmorfia, vbCrLf)
            FrmMain.LblSmorfia.Text = "Smorfia caricata"
        End If
        Exit Sub

Errore:
        MsgBox("! ! ! ATTENZIONE ! ! ! " & vbLf &
               "Errore nr.: " & CStr(Err.Number) & ", " & Err.Description & vbLf & vbLf & vbLf & "by Qualador giu.2017", vbOKOnly, "SCELTA SMORFIA")
        Resume Next

    End Sub

End Module
