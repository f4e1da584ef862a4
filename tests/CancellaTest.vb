''' <summary>
''' Checks that Button2 asks before clearing the board. The queued Yes, No, Yes answers each meet
''' one CANCELLA TABELLONE dialog, and only the Yes answers reset the cells, the drawn number, the
''' count and the sequence.
''' </summary>
Public Class CancellaTest
    <Fact>
    Public Sub SiSvuotaIlTabelloneNoLasciaTutto()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Dim Stato = Function() String.Join(",", Celle(Principale).Select(Function(C) C.Text)) & "|" &
                                   Principale.LblNumEst.Text & "|" & Principale.LblTotNum.Text & "|" & Principale.TxtSeqNum.Text
                   Rispondi(Premi(DialogResult.Yes), Premi(DialogResult.No), Premi(DialogResult.Yes))
                   Principale.Button2.PerformClick()
                   Principale.Button3.PerformClick()
                   Dim Prima = Stato()
                   Principale.Button2.PerformClick()
                   Assert.Equal(Prima, Stato())
                   Principale.Button2.PerformClick()
                   ' Ninety empty cells joined by commas give 89 commas. The drawn number and the
                   ' count are both reset to 0, and the sequence is left empty.
                   Assert.Equal(New String(","c, 89) & "|0|0|", Stato())
                   Assert.Equal(Enumerable.Repeat("CANCELLA TABELLONE", 3), Visti)
               End Sub)
    End Sub
End Class
