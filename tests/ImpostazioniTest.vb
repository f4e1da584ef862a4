''' <summary>
''' Checks how CaricaImpostazioni applies a settings file. CaricaDa writes the given lines to
''' TombolaSemplice.ini in a fresh folder and loads it, and the tests then compare the header text,
''' fonts and colours with the form. ImpostazioniIniziali is checked against the shipped settings,
''' and a missing Smorfia file against its warning.
''' </summary>
Public Class ImpostazioniTest
    <Fact>
    Public Sub ImpostazioniSpediteCaricanoLaSmorfiaScelta()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.ImpostazioniIniziali()
                   Assert.Empty(Visti)
                   Assert.Equal("Smorfia caricata", Principale.LblSmorfia.Text)
                   Assert.Equal("- Smorfia Italiana", TmpSmorfia(0))
                   Assert.True(Principale.LblSmorfia.Visible)
                   ' MyMsg holds the header message from the shipped settings.
                   Assert.Equal("Tombola Semplice", MyMsg)
               End Sub)
    End Sub

    <Fact>
    Public Sub LeggeMessaggioCaratteriEColoriFinoAllaFine()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Dim Laterale = Principale.PanelLaterale.BackColor
                   CaricaDa("",
                            "4 Intestazione: Prima riga|Seconda riga",
                            "",
                            "5 Carattere Intestazione: DejaVu Sans|20|True|False|-65536|-16711936",
                            "6 Carattere Tabellone: DejaVu Sans|15|True|False|-65536|-1",
                            "14 Sfondo Finestra Principale: Color [A=255, R=10, G=20, B=30]",
                            "15 Sfondo Tabellone: -16776961",
                            "(c) Qualador",
                            "16 Sfondo Pannello Laterale: -65536")
                   Assert.Empty(Visti)
                   Assert.Equal("Prima riga" & vbCr & "Seconda riga", MyMsg)
                   With Principale.LblIntestazione
                       Assert.Equal(20, .Font.Size)
                       Assert.True(.Font.Bold)
                       Assert.False(.Font.Italic)
                       Assert.Equal(Color.Red.ToArgb, .ForeColor.ToArgb)
                       Assert.Equal(Color.Lime.ToArgb, .BackColor.ToArgb)
                   End With
                   For Each Cella In Celle(Principale)
                       Assert.Equal(FontStyle.Bold, Cella.Font.Style)
                   Next
                   Assert.Equal(Color.FromArgb(10, 20, 30), Principale.BackColor)
                   Assert.Equal(Color.Blue.ToArgb, Principale.Tabellone.BackColor.ToArgb)
                   Assert.Equal(Laterale, Principale.PanelLaterale.BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub Riga12VaAiPulsantiENonAllOrologio()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Dim Orologio = Principale.LblDataOra.Font
                   CaricaDa("12 Carattere dei Comandi Testuali: DejaVu Sans|15|True|False|-65536|-16711936")
                   Assert.Empty(Visti)
                   For Each Pulsante In Principale.PanelCmd.Controls.OfType(Of Button)()
                       Assert.Equal(15, Pulsante.Font.Size)
                       Assert.True(Pulsante.Font.Bold)
                       Assert.Equal(Color.Red.ToArgb, Pulsante.ForeColor.ToArgb)
                       Assert.Equal(Color.Lime.ToArgb, Pulsante.BackColor.ToArgb)
                   Next
                   Assert.Same(Orologio, Principale.LblDataOra.Font)
               End Sub)
    End Sub

    <Fact>
    Public Sub SmorfiaMancanteAvvisaERestaNonCaricata()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   ' Napoletana has no file in the empty folder, so loading shows CARICA
                   ' IMPOSTAZIONI and leaves FlgSmorfia false.
                   CaricaDa("2 Smorfia: Napoletana", "(c) Qualador")
                   Assert.Equal({"CARICA IMPOSTAZIONI"}, Visti)
                   Assert.Equal("Smorfia non caricata", Principale.LblSmorfia.Text)
                   Assert.False(FlgSmorfia)
               End Sub)
    End Sub
End Class
