''' <summary>
''' Exercises FrmSetup, opened through FrmMain's Button1. Its font and colour buttons restyle every
''' board cell and LblCelle, and its two Smorfia options load their files and report a missing one.
''' Button19 saves settings that CaricaImpostazioni reads back, and Button20 closes the window.
''' Dialogs are answered from the Rispondi queue, and the file tests run inside AltroPercorso so
''' they touch only a temporary folder that is deleted afterwards.
''' </summary>
Public Class FinestraImpostazioniTest
    <Fact>
    Public Sub PulsantiDelleCelleApplicanoLaScelta()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.Button1.PerformClick()
                   Dim Finestra = Maschere.FrmSetup
                   Dim Scelto As New Font(FontFamily.GenericSerif, 28, FontStyle.Bold)
                   ' Each Premi action applies its setting before giving the dialog its result.
                   ' The first font dialog reports Scelto in red and the colour dialog reports
                   ' blue. The third, cancelled font dialog carries a default font that must not
                   ' be applied.
                   Rispondi(Premi(DialogResult.OK, Sub()
                                                       Finestra.FontDialog1.Font = Scelto
                                                       Finestra.FontDialog1.Color = Color.Red
                                                   End Sub),
                            Premi(DialogResult.OK, Sub() Finestra.ColorDialog1.Color = Color.Blue),
                            Premi(DialogResult.Cancel, Sub() Finestra.FontDialog1.Font = SystemFonts.DefaultFont))
                   Finestra.Button1.PerformClick()
                   Finestra.Button2.PerformClick()
                   Finestra.Button1.PerformClick()
                   ' Visti holds the dialog captions in order, showing that Button1 opens the font
                   ' dialog and Button2 opens the colour dialog.
                   Assert.Equal({"Font", "Color", "Font"}, Visti)
                   ' The cancelled third dialog leaves the first choice in place on the ninety
                   ' cells and on LblCelle alike.
                   For Each Cella In Celle(Principale).Append(Principale.LblCelle)
                       Assert.Equal(Scelto.Name, Cella.Font.Name)
                       Assert.Equal(28, Cella.Font.Size)
                       Assert.Equal(Color.Red, Cella.ForeColor)
                       Assert.Equal(Color.Blue, Cella.BackColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ItalianaENapoletanaCaricanoIlLoroFile()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.ImpostazioniIniziali()
                   Principale.Button1.PerformClick()
                   Dim Finestra = Maschere.FrmSetup
                   Assert.True(Finestra.SmorfiaIta.Checked)
                   Finestra.SmorfiaNap.PerformClick()
                   ' TmpSmorfia(0) is the first line of the loaded file, which is its title.
                   Assert.Equal("- Smorfia Napoletana", TmpSmorfia(0))
                   Finestra.SmorfiaIta.PerformClick()
                   Assert.Equal("- Smorfia Italiana", TmpSmorfia(0))
                   ' With an empty Service folder the Napoletana file is missing. A SCELTA SMORFIA
                   ' dialog appears, and the Italian list already loaded stays.
                   AltroPercorso(False, Sub() Finestra.SmorfiaNap.PerformClick())
                   Assert.Equal({"SCELTA SMORFIA"}, Visti)
                   Assert.Equal("- Smorfia Italiana", TmpSmorfia(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub SalvaScriveCioCheCaricaRilegge()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.Button1.PerformClick()
                   Dim Finestra = Maschere.FrmSetup
                   ' The copied shipped files give Button19 a folder to write into and give
                   ' CaricaImpostazioni a file to read back.
                   AltroPercorso(True, Sub()
                                           Principale.LblIntestazione.Text = "Riga uno" & vbCr & "Riga due"
                                           Principale.LblIntestazione.Font = New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold Or FontStyle.Italic)
                                           Principale.Tabellone.BackColor = Color.Olive
                                           Principale.CmdAiuto.ForeColor = Color.Maroon
                                           Finestra.SmorfiaNap.PerformClick()
                                           Finestra.Button19.PerformClick()
                                           ' Overwriting the saved values before reloading makes
                                           ' the assertions below prove the values came from the
                                           ' file, not from the live controls.
                                           Principale.LblIntestazione.Font = SystemFonts.DefaultFont
                                           Principale.Tabellone.BackColor = Color.White
                                           Principale.CmdAiuto.ForeColor = Color.Black
                                           TmpSmorfia = Nothing
                                           CaricaImpostazioni("Tombola")
                                       End Sub)
                   ' No dialog opens during the save or the reload.
                   Assert.Empty(Visti)
                   Assert.Equal("Riga uno" & vbCr & "Riga due", MyMsg)
                   Assert.Equal(16, Principale.LblIntestazione.Font.Size)
                   Assert.True(Principale.LblIntestazione.Font.Bold)
                   Assert.True(Principale.LblIntestazione.Font.Italic)
                   Assert.Equal(Color.Olive.ToArgb, Principale.Tabellone.BackColor.ToArgb)
                   ' The colour was set on CmdAiuto but is checked on Button4, so the colour saved
                   ' from one command button comes back on another.
                   Assert.Equal(Color.Maroon.ToArgb, Principale.Button4.ForeColor.ToArgb)
                   Assert.Equal("- Smorfia Napoletana", TmpSmorfia(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChiudiChiudeLaFinestra()
        Esegui(Sub()
                   Maschere.FrmMain.Button1.PerformClick()
                   Dim Finestra = Maschere.FrmSetup
                   Assert.True(Finestra.Visible)
                   Finestra.Button20.PerformClick()
                   Assert.True(Finestra.IsDisposed)
               End Sub)
    End Sub
End Class
