''' <summary>
''' Checks the header message typed into a text-input dialog, opened by double-clicking
''' LblIntestazione or by FrmSetup's Button7. Impagina's Resize and Paint pass must keep that
''' message on the label.
''' </summary>
Public Class IntestazioneTest
    <Fact>
    Public Sub DoppioClickCambiaIlMessaggioERispostaVuotaNo()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   ' Scrivi fills the dialog's single TextBox and answers OK. The empty second
                   ' answer must leave the previous message in place.
                   Rispondi(Scrivi("Nuovo messaggio"), Scrivi(""))
                   Solleva(Principale.LblIntestazione, "DoubleClick")
                   Impagina(Principale)
                   Assert.Equal("Nuovo messaggio", Principale.LblIntestazione.Text)
                   Solleva(Principale.LblIntestazione, "DoubleClick")
                   Impagina(Principale)
                   Assert.Equal("Nuovo messaggio", Principale.LblIntestazione.Text)
                   Assert.Equal({"MESSAGGIO INTESTAZIONE", "MESSAGGIO INTESTAZIONE"}, Visti)
               End Sub)
    End Sub

    <Fact>
    Public Sub MessaggioDalleImpostazioniRestaDopoLImpaginazione()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.Button1.PerformClick()
                   Rispondi(Scrivi("Dalle impostazioni"))
                   Maschere.FrmSetup.Button7.PerformClick()
                   Impagina(Principale)
                   Assert.Equal("Dalle impostazioni", Principale.LblIntestazione.Text)
                   ' Button7 leaves the settings window open.
                   Assert.True(Maschere.FrmSetup.Visible)
               End Sub)
    End Sub
End Class
