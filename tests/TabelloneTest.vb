''' <summary>
''' Checks the ninety-label board that CreaTabellone builds and the positions that an Impagina pass
''' gives the cells, panels and command buttons.
''' </summary>
Public Class TabelloneTest
    <Fact>
    Public Sub CreaTabelloneNumeraNovantaCelleDa1A90()
        Esegui(Sub()
                   ' Clearing the default form makes Apri build a new one, whose ninety labels
                   ' carry Tags and texts 1 to 90 in creation order.
                   Maschere.FrmMain = Nothing
                   Dim Numeri = Apri().Tabellone.Controls.OfType(Of Label)()
                   Assert.Equal(Enumerable.Range(1, 90), Numeri.Select(Function(C) CInt(C.Tag)))
                   Assert.Equal(Enumerable.Range(1, 90).Select(Function(N) CStr(N)), Numeri.Select(Function(C) C.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImpaginaNoveRigheDiDieciConGliSpaziEIPulsanti()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Impagina(Principale)
                   Dim Numeri = Celle(Principale)
                   Dim Larga = Numeri(1).Left - Numeri(0).Left
                   Dim Alta = Numeri(10).Top - Numeri(0).Top
                   Assert.True(Larga > 0 AndAlso Alta > 0)
                   For N = 0 To 89
                       Dim Colonna = N Mod 10, Riga = N \ 10
                       ' Cells sit in a 10-by-9 grid, with 10 extra pixels after the fifth column
                       ' and after rows three and six. For example, N = 67 is column 7, row 6, so
                       ' its Left adds 7 widths plus 10 and its Top adds 6 heights plus 20.
                       Assert.Equal(Numeri(0).Left + Larga * Colonna + If(Colonna >= 5, 10, 0), Numeri(N).Left)
                       Assert.Equal(Numeri(0).Top + Alta * Riga + If(Riga >= 3, 10, 0) + If(Riga >= 6, 10, 0), Numeri(N).Top)
                   Next
                   ' The side panel and the command panel each sit 5 pixels past the board's right
                   ' and bottom edges.
                   Assert.Equal(Principale.Tabellone.Right + 5, Principale.PanelLaterale.Left)
                   Assert.Equal(Principale.Tabellone.Bottom + 5, Principale.PanelCmd.Top)
                   ' Sorted by Left, the buttons must read in this order, 5 pixels apart, with the
                   ' last one inside the panel's width.
                   Dim Pulsanti = Principale.PanelCmd.Controls.OfType(Of Button)().OrderBy(Function(B) B.Left).ToArray()
                   Assert.Equal({"Impostazioni", "Cancella", "Estrai", "Smorfia", "Aiuto", "Esci"}, Pulsanti.Select(Function(B) B.Text))
                   For K = 1 To 5
                       Assert.Equal(Pulsanti(K - 1).Right + 5, Pulsanti(K).Left)
                   Next
                   Assert.True(Pulsanti(5).Right <= Principale.PanelCmd.Width)
               End Sub)
    End Sub
End Class
