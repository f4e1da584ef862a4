''' <summary>
''' A settings window that restyles controls on the main form, FrmMain, through the standard font
''' and colour dialogs, and applies each choice straight to the live control so the change shows at
''' once. Each handler first loads the dialog with the target control's current value, so Cancel
''' changes nothing and any other result writes the chosen value back. The header text is edited
''' through an input box and also copied into MyMsg. Saving is handed to SalvaImpostazioni, and the
''' response to a smorfia radio-button click is handed to SceltaSmorfia. On load, the radio button
''' matching the smorfia already loaded is checked.
''' </summary>
Public Class FrmSetup
    Private Sub FrmSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the main form still shows the not-loaded text, neither option is checked.
        If FrmMain.LblSmorfia.Text = "Smorfia non caricata" Then Exit Sub
        ' TmpSmorfia(0) is read only when both guards pass, so an unloaded or unflagged smorfia
        ' never touches the array.
        If Not FlgSmorfia Then Exit Sub
        ' Remove(0, 2) drops the first two characters of the first entry before comparing the
        ' title. Any title other than this one selects SmorfiaNap.
        If TmpSmorfia(0).Remove(0, 2) = "Smorfia Italiana" Then
            SmorfiaIta.Checked = True
        Else
            SmorfiaNap.Checked = True
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ShowColor lets the font dialog also return a text colour in FontDialog1.Color.
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblCelle.Font
        FontDialog1.Color = FrmMain.LblCelle.ForeColor
        ' Any result other than Cancel is treated as acceptance.
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            ' Only Labels directly in Tabellone's Controls collection are restyled, not Labels
            ' nested inside other containers. Because obj is untyped, the property sets are
            ' late-bound.
            For Each obj In FrmMain.Tabellone.Controls
                If TypeOf obj Is Label Then
                    obj.font = FontDialog1.Font
                    obj.forecolor = FontDialog1.Color
                End If
            Next
            ' LblCelle is updated as well because the dialog reads its starting font and colour
            ' from this label the next time it opens.
            FrmMain.LblCelle.Font = FontDialog1.Font
            FrmMain.LblCelle.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ColorDialog1.Color = FrmMain.LblCelle.BackColor
        If Not ColorDialog1.ShowDialog() = DialogResult.Cancel Then
            ' As with the font, LblCelle keeps the shared cell background so the next colour
            ' dialog opens on the colour now in use.
            For Each obj In FrmMain.Tabellone.Controls
                If TypeOf obj Is Label Then
                    obj.backcolor = ColorDialog1.Color
                End If
            Next
            FrmMain.LblCelle.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Button3 colours only the Tabellone background, while Button4 colours the whole main form
        ' behind it.
        ColorDialog1.Color = FrmMain.Tabellone.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.Tabellone.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ColorDialog1.Color = FrmMain.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblIntestazione.Font
        FontDialog1.Color = FrmMain.LblIntestazione.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblIntestazione.Font = FontDialog1.Font
            FrmMain.LblIntestazione.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ColorDialog1.Color = FrmMain.LblIntestazione.BackColor
        If Not ColorDialog1.ShowDialog() = DialogResult.Cancel Then
            FrmMain.LblIntestazione.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim TmpTesta As String
        ' The form is hidden while the input box is open and shown again afterwards.
        Me.Hide()
        TmpTesta = InputBox("Inserisci il messaggio da visualizzare.", "MESSAGGIO INTESTAZIONE", FrmMain.LblIntestazione.Text)
        ' InputBox returns an empty string both on Cancel and on blank input, so either case
        ' leaves the header and MyMsg unchanged.
        If TmpTesta = "" Then
        Else
            ' MyMsg is kept in step with the label text, so other code reading MyMsg sees the new
            ' header.
            MyMsg = TmpTesta
            FrmMain.LblIntestazione.Text = TmpTesta
        End If
        Me.Show()
    End Sub
    ''' <summary>
    ''' From here, each pair of handlers edits one main-form control: the first sets its font and
    ''' text colour, the second its background.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblNumEst.Font
        FontDialog1.Color = FrmMain.LblNumEst.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblNumEst.Font = FontDialog1.Font
            FrmMain.LblNumEst.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ColorDialog1.Color = FrmMain.LblNumEst.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblNumEst.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.TxtSeqNum.Font
        FontDialog1.Color = FrmMain.TxtSeqNum.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.TxtSeqNum.Font = FontDialog1.Font
            FrmMain.TxtSeqNum.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ColorDialog1.Color = FrmMain.TxtSeqNum.BackColor
        If Not ColorDialog1.ShowDialog() = DialogResult.Cancel Then
            FrmMain.TxtSeqNum.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblTotNum.Font
        FontDialog1.Color = FrmMain.LblTotNum.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblTotNum.Font = FontDialog1.Font
            FrmMain.LblTotNum.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ColorDialog1.Color = FrmMain.LblTotNum.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblTotNum.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblDataOra.Font
        FontDialog1.Color = FrmMain.LblDataOra.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblDataOra.Font = FontDialog1.Font
            FrmMain.LblDataOra.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ColorDialog1.Color = FrmMain.LblDataOra.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblDataOra.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        FontDialog1.ShowColor = True
        FontDialog1.Font = FrmMain.LblSmorfia.Font
        FontDialog1.Color = FrmMain.LblSmorfia.ForeColor
        If Not FontDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblSmorfia.Font = FontDialog1.Font
            FrmMain.LblSmorfia.ForeColor = FontDialog1.Color
        End If
    End Sub
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ColorDialog1.Color = FrmMain.LblSmorfia.BackColor
        If Not ColorDialog1.ShowDialog = DialogResult.Cancel Then
            FrmMain.LblSmorfia.BackColor = ColorDialog1.Color
        End If
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Settings take effect as soon as they are chosen; this button only hands persistence to
        ' SalvaImpostazioni under the name "Tombola".
        Call SalvaImpostazioni("Tombola")
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Closing does not save anything itself.
        Me.Close()
    End Sub

    ''' <summary>
    ''' A single handler serves the Click events of both radio buttons, and SceltaSmorfia works out
    ''' what the current selection means.
    ''' </summary>
    Private Sub TipoSmorfia(sender As Object, e As EventArgs) Handles SmorfiaIta.Click, SmorfiaNap.Click
        SceltaSmorfia()
    End Sub
End Class
