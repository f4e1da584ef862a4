''' <summary>
''' Drives the help window opened by CmdAiuto. Its TxtData shows either the guide or the program's
''' source code, as the assertions on its text show, and the spinner sets that text's font size.
''' </summary>
Public Class AiutoTest
    <Fact>
    Public Sub AiutoMostraLaGuidaEIlCodice()
        Esegui(Sub()
                   Maschere.FrmMain.CmdAiuto.PerformClick()
                   Dim Guida = Maschere.FrmHelp
                   Assert.Contains("Salva impostazioni", Guida.TxtData.Text)
                   Guida.NumericUpDown1.Value = 20
                   Assert.Equal(20, Guida.TxtData.Font.Size)
                   Assert.False(Guida.CmdOpz.Enabled)
                   ' CmdOpz starts disabled. The label's double-click, raised through Solleva, is
                   ' what lets the next two clicks switch the text and the button caption, then
                   ' switch them back.
                   Solleva(Guida.LblByTaltelio, "DoubleClick")
                   Guida.CmdOpz.PerformClick()
                   Assert.Contains("Module Module1", Guida.TxtData.Text)
                   Assert.Equal("Help", Guida.CmdOpz.Text)
                   Guida.CmdOpz.PerformClick()
                   Assert.Contains("Salva impostazioni", Guida.TxtData.Text)
                   Guida.CmdOK.PerformClick()
                   Assert.True(Guida.IsDisposed)
               End Sub)
    End Sub
End Class
