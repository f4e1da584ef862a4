''' <summary>
''' A help window that shows the HelpPrg resource text, lets the user swap it for CodicePrg, change
''' its font size, and keeps a minimum window size. Load fills the text box and widens the form by
''' one pixel so Resize runs. Resize then stretches the text box and places the label and group box
''' in the strip below it.
''' </summary>
Public Class FrmHelp
    Private Sub CmdOK_Click(sender As Object, e As EventArgs) Handles CmdOK.Click
        Me.Close()
    End Sub

    Private Sub FrmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = FrmMain.Text                  ' titolo form

        TxtData.Location = New Point(5, 5)      ' textbox testo
        TxtData.Text = My.Resources.HelpPrg

        CmdOK.Select()
        'forza un rilayout delle componenti del UC perchè non aggiorna correttamente le dimensioni dei pulsanti
        Me.Width = Me.Width + 1

    End Sub
    Private Sub FrmHelp_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Enforces a minimum size of 600 by 630 before the layout is computed.
        If Me.Height < 630 Then Me.Height = 630
        If Me.Width < 600 Then Me.Width = 600
        ' Leaves a 5-pixel margin on each side and a 70-pixel strip at the bottom for the label
        ' and group box.
        TxtData.Width = Me.ClientSize.Width - 10
        TxtData.Height = Me.ClientSize.Height - 70

        LblByTaltelio.Left = 5
        LblByTaltelio.Top = TxtData.Height + 45

        ' Right-aligns the group box 20 pixels inside the form's outer width.
        GroupBox1.Left = Me.Width - GroupBox1.Width - 20
        GroupBox1.Top = TxtData.Height + 15

    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' The spinner value becomes the point size, so 12 gives 12-point Arial.
        TxtData.Font = New System.Drawing.Font("Arial", Convert.ToSingle(NumericUpDown1.Value))
    End Sub
    Private Sub CodiceHelp(sender As Object, e As EventArgs) Handles CmdOpz.Click
        ' The caption names the text the next click will show, so it is set to the opposite of
        ' what is loaded.
        If CmdOpz.Text = "Help" Then
            CmdOpz.Text = "Codice"
            TxtData.Text = My.Resources.HelpPrg
        Else
            CmdOpz.Text = "Help"
            TxtData.Text = My.Resources.CodicePrg
        End If

    End Sub

    Private Sub LblByTaltelio_DoubleClick(sender As Object, e As EventArgs) Handles LblByTaltelio.DoubleClick
        ' Double-clicking the label switches the toggle button on or off.
        CmdOpz.Enabled = Not CmdOpz.Enabled
    End Sub

End Class
