''' <summary>
''' Covers FrmMain's exit button, its clock timer and its logo, with every dialog answered or
''' cancelled from the queue.
''' </summary>
Public Class PrincipaleTest
    <Fact>
    Public Sub EsciNoRestaSiChiude()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   ' Both answers meet a CHIUDI PROGRAMMA dialog. No keeps the window open, and
                   ' Yes closes and disposes the form.
                   Rispondi(Premi(DialogResult.No), Premi(DialogResult.Yes))
                   Principale.Button6.PerformClick()
                   Assert.True(Principale.Visible)
                   ' Yes on a second main window, so that the default one stays for the other tests.
                   Dim Seconda As New FrmMain
                   Stacca(Seconda)
                   Seconda.Show()
                   Seconda.Button6.PerformClick()
                   Assert.True(Seconda.IsDisposed)
                   Assert.Equal({"CHIUDI PROGRAMMA", "CHIUDI PROGRAMMA"}, Visti)
               End Sub)
    End Sub

    <Fact>
    Public Sub OrologioScriveDataEOra()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Principale.LblDataOra.Text = ""
                   ' Tick writes a date and time that CDate parses back. The five-second window
                   ' allows for the time between Tick and the read of Now.
                   Solleva(Principale.Timer1, "Tick")
                   Assert.InRange(CDate(Principale.LblDataOra.Text), Now.AddSeconds(-5), Now)
               End Sub)
    End Sub

    <Fact>
    Public Sub LogoNonSiCambia()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Assert.NotNull(Principale.PicLogo.Image)
                   Assert.NotNull(Principale.Icon)
                   ' The double-click opens one TOMBOLA SEMPLICE dialog, which is cancelled
                   ' because nothing is queued.
                   Solleva(Principale.PicLogo, "DoubleClick")
                   Assert.Equal({"TOMBOLA SEMPLICE"}, Visti)
               End Sub)
    End Sub
End Class
