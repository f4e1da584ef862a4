''' <summary>
''' Runs a 90-number tombola board. On load it builds the board and resets the displays. Each press
''' of the draw button picks a random number not yet shown, writes it on the board label whose Tag
''' matches, and updates the last-number, count and history displays. Layout is recomputed in the
''' Paint handler, which uses FlgRip so that only one pass runs after each resize, and Resize clears
''' the flag to allow the next pass. LblTotNum doubles as the game state: draws are refused while it
''' reads 90. FlgChiudi lets the load path close the form without the exit confirmation.
''' </summary>
Public Class FrmMain
#Region "DICHIARAZIONE VARIABILI PRIVATE"
    Private FlgChiudi As Boolean                                                             'Dichiaro l'oggetto per chiudere il programma
    Private FlgRip As Boolean                                                                'Dichiaro l'oggetto per gestire la ripetizione dell'evento Paint durante il caricamento della Form1

#End Region

#Region "CREAZIONE TABELLA VALORI - GESTIONE ORDINE DEI VALORI"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "TOMBOLA SEMPLICE"
        ' Past a fixed cutoff date the form shows a notice and closes itself. FlgChiudi is set
        ' first so the Closing handler skips its Yes/No prompt, and Exit Sub keeps the board from
        ' being built.
        If Date.Today > "30/12/2020" Then
            MsgBox("!!!ATTENZIONE!!! Programma scaduto!" & vbLf & "Per informazioni marco.neri@posta.example " & vbLf & "Adesso il programma verrà chiuso" & vbLf & vbLf & "by Marco Neri Apr.2017", MsgBoxStyle.OkOnly, "PROGRAMMA TOMBOLA")
            FlgChiudi = True
            Me.Close()
            Exit Sub
        End If
        ' The board is built before ImpostazioniIniziali, which walks Tabellone's labels to attach
        ' their tooltips.
        CreaTabellone()
        ImpostazioniIniziali()
    End Sub
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Clearing the flag lets the next Paint recompute the layout; without it the guard at the
        ' top of Paint would skip every later resize.
        FlgRip = False
        Me.Invalidate()                                                                                  'Forza la Form1 a ridisegnarsi
    End Sub

    Private Sub FrmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Moving and sizing controls below can raise further Paint events, so only the first Paint
        ' after a resize does the layout work.
        If FlgRip Then Exit Sub                                                                          'Gestisce le ripetizioni dell'evento Paint
        FlgRip = True
        On Error GoTo Err_
        Dim ClientAreaWidth As Integer
        Dim ClientAreaHeight As Integer

        ' Changing Width or Height here raises Resize, which clears FlgRip and queues another
        ' layout pass at the enforced minimum size.
        If Me.Width < 700 Then Me.Width = 700
        If Me.Height < 600 Then Me.Height = 600
        ' The client area is split into a 13 x 11 grid of units, with each quotient rounded to
        ' Integer. For example, a 1300 x 880 client area gives 100 x 80 units, so the header is
        ' 1000 x 80 and the board 1100 x 720.
        ClientAreaWidth = Me.ClientSize.Width / 13                               'Larghezza in pixels della tabella
        ClientAreaHeight = Me.ClientSize.Height / 11                             'Altezza in pixels della tabella
        'LblIntestazione
        LblIntestazione.Location = New Point(5, 5)                               'Posiziona la Lbl dell'intestazione
        LblIntestazione.Size = New Size(ClientAreaWidth * 10, ClientAreaHeight)  'Ridimensiona la Lbl dell'intestazione
        LblIntestazione.Text = MyMsg
        'PicMain
        PicLogo.Top = 5                                                          'Posiziona il Logo sopra la Lbl dell'intestazione
        ' The logo fills the width right of the header at four fifths of that width in height;
        ' e.g. 1300 - 1000 - 15 = 285 wide gives 228 high.
        PicLogo.Left = LblIntestazione.Width + 10                                'Posiziona il Logo al suo destro
        PicLogo.Width = Me.ClientSize.Width - LblIntestazione.Width - 15         'Dimensiona la larghezza del Logo
        PicLogo.Height = PicLogo.Width * 4 / 5                                   'Dimensiona la altezza del Logo
        PicLogo.SendToBack()
        'Tabellone
        '------------------------------------------------------------------------
        Tabellone.Location = New Point(5, (LblIntestazione.Height) + 10)         'Posiziona il pannello del tabellone
        Tabellone.Size = New Size(ClientAreaWidth * 11, ClientAreaHeight * 9)    'Ridimensiona il tabellone
        Tabellone.Text = "Tabellone"
        ' The side panel and button row are laid out only once the board has a real height.
        If Tabellone.Height > 0 Then
            'PanelLaterale
            '------------------------------------------------------------------------
            PanelLaterale.Top = PicLogo.Height + 10
            PanelLaterale.Left = Tabellone.Width + 10
            PanelLaterale.Width = Me.ClientSize.Width - PanelLaterale.Left - 5
            PanelLaterale.Height = Tabellone.Height + Tabellone.Top - PanelLaterale.Top
            Call PosizionaComponentiLaterali(PanelLaterale.Width, PanelLaterale.Height)
            'Pulsanti
            '------------------------------------------------------------------------
            PanelCmd.Top = Tabellone.Height + Tabellone.Top + 5                      'Posiziona il pannello del pulsanti
            PanelCmd.Left = 5
            PanelCmd.Width = Tabellone.Width
            ' The button strip is two thirds of a unit high, and each of the six buttons gets one
            ' sixth of the strip width minus 6 pixels.
            PanelCmd.Height = ClientAreaHeight * 2 / 3
            Call PosizionaPulsanti(PanelCmd.Width / 6 - 6)
        End If
        LblBy.Text = "by Marco Neri set.2016"
        ' LblBy is centred horizontally in the strip to the right of the board, a quarter of the
        ' way down the button panel.
        LblBy.Location = New Point(((Me.ClientSize.Width + Tabellone.Width - LblBy.Width) / 2 - 5), PanelCmd.Top + (PanelCmd.Height / 4))
        ' Cells divide the board by 10.3 columns and 9.6 rows, leaving room for margins and gaps;
        ' a 1100 x 720 board gives 107 x 75 cells.
        ClientAreaWidth = Tabellone.Width / 10.3
        ClientAreaHeight = Tabellone.Height / 9.6
        Dim objCtr As Object
        Dim intX As Integer = 15
        Dim intY As Integer = 15
        ' Each label goes at the running cursor (intX, intY), which then moves one cell right; the
        ' label's Tag decides any break before it. Tags ending in 6 add a 10-pixel gap splitting a
        ' row into two halves. Tags 11, 21 and so on start a new row. Tags 31 and 61 hit their
        ' Case first, so they start a row with an extra 10 pixels, separating blocks of three
        ' rows. With 107-wide cells and tags 1 to 5 placed before it, tag 6 lands at x = 15 +
        ' 5*107 + 10 = 560.
        For Each objCtr In Tabellone.Controls
            If TypeOf objCtr Is Label Then
                Select Case objCtr.tag
                    Case 6, 16, 26, 36, 46, 56, 66, 76, 86
                        intX = intX + 10
                    Case 31, 61
                        intX = 15
                        intY = intY + ClientAreaHeight + 10
                    Case 11, 21, 31, 41, 51, 61, 71, 81
                        intX = 15
                        intY = intY + ClientAreaHeight
                End Select
                objCtr.location = New Point(intX, intY)
                objCtr.size = New Size(ClientAreaWidth, ClientAreaHeight)
                objCtr.font = LblCelle.Font
                intX = intX + ClientAreaWidth
            End If
        Next

        ' While the smorfia is shown, it is applied again after the labels have been moved and
        ' resized.
        If LblSmorfia.Visible = True Then
            VisualizzaSmorfiaTabellone(True)
        End If

        Exit Sub
' The error is reported and FlgRip cleared so a later Paint can retry. Resume Next continues after
' the failing statement, so the rest of the layout still runs.
Err_:
        MsgBox("! ! ! ATTENZIONE ! ! ! " & vbLf & "Errore nr.: " & Err.Number & ", " & Err.Description & vbLf & vbLf & vbLf & "by Marco Neri giu.2016", MsgBoxStyle.OkOnly, "FORM PAINT")
        FlgRip = False
        Resume Next
    End Sub


#End Region

#Region "TERMINE DEL PROGRAMMA"
    Private Sub FrmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If FlgChiudi = True Then Exit Sub
        ' Answering No cancels the close and returns focus to the draw button; answering Yes lets
        ' the close proceed and closes FrmSetup too.
        If MsgBox("Vuoi uscire dal gioco della tombola? " & vbLf & vbLf & "by Marco Neri gen.2017", MsgBoxStyle.YesNo, "CHIUDI PROGRAMMA") = MsgBoxResult.No Then
            e.Cancel = True
            Button3.Select()
            Exit Sub
        End If
        FrmSetup.Close()
    End Sub

#End Region

#Region "SUBROUTINES LOCALI"

    ''' <summary>
    ''' Stacks the side-panel controls downward, each a few pixels below the previous one's bottom.
    ''' The boxes take 29%, 27%, 20% and 8% of Altezza. The caption font size is
    ''' PanelLaterale.Height / 50, e.g. 10 pt for a 500-pixel panel. Both parameters are Int16, so
    ''' arguments above 32767 overflow on conversion.
    ''' </summary>
    Sub PosizionaComponentiLaterali(ByVal Larghezza As Int16, ByVal Altezza As Int16)
        'Pannello sinistro
        'Numero estratto
        NumeroEstratto.Location = New Point(5, 5)
        NumeroEstratto.Font = New Font(NumeroEstratto.Font.Name, PanelLaterale.Height / 50)
        'Numero estratto
        LblNumEst.Location = New Point(5, NumeroEstratto.Top + NumeroEstratto.Height + 2)
        LblNumEst.Size = New Size(PanelLaterale.Width - 12, Altezza * 29 / 100)
        LblNumEst.TextAlign = ContentAlignment.MiddleCenter
        LblNumEst.BorderStyle = BorderStyle.FixedSingle
        LblNumEst.AutoSize = False
        'Smorfia
        LblSmorfia.Top = (LblNumEst.Top + ((LblNumEst.Height * 3) / 4) - 4)
        LblSmorfia.Left = LblNumEst.Left + 5
        LblSmorfia.Width = LblNumEst.Width - 10
        LblSmorfia.Height = LblNumEst.Height / 4
        'Numeri estratti
        NumeriEstratti.Location = New Point(5, LblNumEst.Top + LblNumEst.Height + 7)
        NumeriEstratti.Font = NumeroEstratto.Font
        TxtSeqNum.Location = New Point(5, NumeriEstratti.Top + NumeriEstratti.Height + 2)
        TxtSeqNum.Size = New Size(PanelLaterale.Width - 12, Altezza * 27 / 100)
        TxtSeqNum.Multiline = True
        TxtSeqNum.ScrollBars = ScrollBars.Vertical
        'Totale numeri estratti
        TotaleNumeri.Location = New Point(5, TxtSeqNum.Top + TxtSeqNum.Height + 7)
        TotaleNumeri.Font = NumeroEstratto.Font
        'TotNum - Totale numeri
        LblTotNum.Location = New Point(5, TotaleNumeri.Top + TotaleNumeri.Height + 2)
        LblTotNum.Size = New Size(PanelLaterale.Width - 12, Altezza * 20 / 100)
        LblTotNum.TextAlign = ContentAlignment.MiddleCenter
        LblTotNum.BorderStyle = BorderStyle.FixedSingle
        LblTotNum.AutoSize = False
        'Posiziono la DataOra
        LblDataOra.Location = New Point(5, LblTotNum.Top + LblTotNum.Height + 7)
        LblDataOra.Size = New Size(PanelLaterale.Width - 12, Altezza * 8 / 100)
        LblDataOra.TextAlign = ContentAlignment.MiddleCenter
        LblDataOra.BorderStyle = BorderStyle.FixedSingle
        LblDataOra.AutoSize = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Places six equal buttons in one row: the button at zero-based position i starts at x = 5 +
    ''' (Larghezza + 5) * i, so with Larghezza 150 the sixth starts at 780. The font size is a third
    ''' of the button height, and the other buttons reuse Button1's font.
    ''' </summary>
    Public Sub PosizionaPulsanti(ByVal Larghezza As Int16)
        Button1.Location = New Point(5, 5)
        Button1.Size = New Size(Larghezza, PanelCmd.Height - 10)
        Button1.Font = New Font(Button1.Font.Name, (Button1.Height / 3))
        Button1.Text = "Impostazioni"
        Button2.Location = New Point(10 + Button1.Width, 5)
        Button2.Size = New Size(Larghezza, PanelCmd.Height - 10)
        Button2.Font = Button1.Font
        Button2.Text = "Cancella"
        Button3.Location = New Point(5 + ((Button2.Width + 5) * 2), 5)
        Button3.Size = New Size(Larghezza, PanelCmd.Height - 10)
        Button3.Font = Button1.Font
        Button3.Text = "Estrai"
        Button4.Location = New Point(5 + ((Button3.Width + 5) * 3), 5)
        Button4.Size = New Size(Larghezza, PanelCmd.Height - 10)
        Button4.Font = Button1.Font
        Button4.Text = "Smorfia"
        CmdAiuto.Location = New Point(5 + ((Button4.Width + 5) * 4), 5)
        CmdAiuto.Size = New Size(Larghezza, PanelCmd.Height - 10)
        CmdAiuto.Font = Button1.Font
        CmdAiuto.Text = "Aiuto"
        Button6.Location = New Point(5 + ((CmdAiuto.Width + 5) * 5), 5)
        Button6.Size = New Size(Larghezza, PanelCmd.Height - 10)
        Button6.Font = Button1.Font
        Button6.Text = "Esci"
        Exit Sub
    End Sub

#End Region

#Region "IMPOSTAZIONI INIZIALI"
    ''' <summary>
    ''' On Error Resume Next skips any failing step. The start state shows 90 drawn and a complete
    ''' history, so StartStop refuses to draw until the board is cleared.
    ''' </summary>
    Public Sub ImpostazioniIniziali()
        On Error Resume Next
        NumeroEstratto.Text = "Numero estratto"
        LblNumEst.Text = 0
        LblSmorfia.Visible = False
        NumeriEstratti.Text = "Numeri estratti"                                          'Impostazioni iniziali
        NumeriEstratti.Font = NumeroEstratto.Font
        TxtSeqNum.Text = "Tutti i numeri sono stati estratti"
        TotaleNumeri.Text = "Totale numeri"                                        'Impostazioni iniziali
        LblTotNum.Text = 90
        CaricaImpostazioni("Tombola")
        'Imposta il tooltip dei label del tabellone
        Dim objCtr As Object                                                       'Contiene i controlli della px.Table
        For Each objCtr In Tabellone.Controls
            If TypeOf objCtr Is Label Then
                ' Each board label's tooltip shows its Tag, the number that label stands for.
                ToolTip1.SetToolTip(objCtr, objCtr.tag)
            End If
        Next
        Button3.Select()
        ' Starting the timer begins the clock updates in LblDataOra.
        Timer1.Enabled = True
        Exit Sub
    End Sub
#End Region

#Region "ESTRAZIONE NUMERI"
    ''' <summary>
    ''' Draws one number per click by rejection sampling against the numbers already written on the
    ''' board.
    ''' </summary>
    Private Sub StartStop()
        Dim MyRandom As New Random                                                                       'Initialize Random
        Dim NumeroEstratto As Integer
        Application.DoEvents()
        ' A reading of 90 means no numbers remain; the label's text is compared as a number.
        If LblTotNum.Text = 90 Then
            MsgBox("Estrazione completata!!!" & vbNewLine & "Per iniziare un nuovo gioco fai click su ""Cancella.""" & vbLf & vbLf & "by Marco Neri gen.2017", MsgBoxStyle.OkOnly, "ESTRAI NUMERO")
            Exit Sub
        End If
        'Genera un numero casuale da 1 a 90
        Randomize()
L0:
        ' Next(1, 91) yields 1 to 90. If any board control already shows the value, the draw
        ' repeats, so retries grow as the board fills.
        NumeroEstratto = MyRandom.Next(1, 91)
        For Each objCtr In Tabellone.Controls
            If objCtr.text = NumeroEstratto.ToString Then
                GoTo L0
            End If
        Next
        'Visualizza il numero estratto
        LblNumEst.Text = NumeroEstratto
        'Creo e visualizo il tabellone
        For Each objCtr In Tabellone.Controls
            ' Only the label whose Tag equals the drawn number receives it as Text, which is what
            ' later draws check against.
            If objCtr.tag = NumeroEstratto Then objCtr.text = NumeroEstratto
        Next
        'Visualizzo la smorfia relativa al numero estratto
        If Not IsNothing(TmpSmorfia) Then LblSmorfia.Text = TmpSmorfia(NumeroEstratto).Remove(0, 2)
        'Contatore di estrazioni
        LblTotNum.Text += 1
        TxtSeqNum.Text = LblTotNum.Text + "° num. " + NumeroEstratto.ToString + " " + vbNewLine + TxtSeqNum.Text

    End Sub
#End Region

#Region "COMMAND BUTTON"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click          'Carica la Setup
        FrmSetup.Show()
        FrmSetup.Select()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click          'Cancella il tabellone
        Cancella_Tabellone()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        StartStop()
    End Sub

    ''' <summary>
    ''' Toggles the smorfia display based on whether LblSmorfia is currently visible.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click          'Visualizza/nascondi la smorfia  sul tabellone
        If LblSmorfia.Visible = True Then
            VisualizzaSmorfiaTabellone(False)
        Else
            VisualizzaSmorfiaTabellone(True)
        End If

    End Sub

    Private Sub CmdAiuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAiuto.Click                           'Carica l'help
        FrmHelp.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Me.Close goes through FrmMain_Closing, so the user is still asked to confirm.
        Button3.Select()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Double-clicking the header label calls MsgIntestazione.
    ''' </summary>
    Public Sub MessaggioIntestazione(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblIntestazione.DoubleClick
        MsgIntestazione()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick replaces the label with the current date and time.
        LblDataOra.Text = Now
    End Sub

    Private Sub PicLogo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicLogo.DoubleClick
        MsgBox("In questa versione del programma non è possibile cambiare il logo. " & vbCrLf & "Per cambiare il logo rivolgersi a marco.neri@posta.example." & vbCrLf & vbCrLf & "by Marco Neri set.2016", MsgBoxStyle.OkOnly, "TOMBOLA SEMPLICE")
    End Sub
#End Region

End Class
