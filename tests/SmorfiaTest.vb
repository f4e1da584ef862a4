''' <summary>
''' Checks that Button4 toggles LblSmorfia. Hiding it centres LblNumEst's text and showing it moves
''' the text to the top. When shown, the label reports whether a Smorfia is loaded.
''' </summary>
Public Class SmorfiaTest
    <Fact>
    Public Sub MostraENascondeLaSmorfia()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   ' ImpostazioniIniziali leaves the label visible, so the first click hides it.
                   Principale.ImpostazioniIniziali()
                   Principale.Button4.PerformClick()
                   Assert.False(Principale.LblSmorfia.Visible)
                   Assert.Equal(ContentAlignment.MiddleCenter, Principale.LblNumEst.TextAlign)
                   Principale.Button4.PerformClick()
                   Assert.True(Principale.LblSmorfia.Visible)
                   Assert.Equal(ContentAlignment.TopCenter, Principale.LblNumEst.TextAlign)
                   Assert.Equal("Smorfia caricata", Principale.LblSmorfia.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SenzaSmorfiaDiceNonCaricata()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Dim Letta = TmpSmorfia
                   ' Clearing TmpSmorfia makes the label report that nothing is loaded. The
                   ' Finally restores the list for the tests that share it.
                   TmpSmorfia = Nothing
                   Try
                       Principale.LblSmorfia.Visible = False
                       Principale.Button4.PerformClick()
                       Assert.Equal("Smorfia non caricata", Principale.LblSmorfia.Text)
                   Finally
                       TmpSmorfia = Letta
                   End Try
               End Sub)
    End Sub
End Class
