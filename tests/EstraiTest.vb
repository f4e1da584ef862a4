''' <summary>
''' Checks Button3's draw after Button2 has cleared the board. One draw fills only the cell of its
''' number and updates the count, the sequence and the Smorfia label. Ninety draws yield each number
''' once, and a further press brings an ESTRAI NUMERO dialog that leaves everything unchanged.
''' </summary>
Public Class EstraiTest
    <Fact>
    Public Sub EstraeUnNumeroConLaSuaSmorfia()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   ' ImpostazioniIniziali reloads the shipped settings, so TmpSmorfia holds the
                   ' Italian list that is compared with SmorfiaIta.txt below.
                   Principale.ImpostazioniIniziali()
                   Rispondi(Premi(DialogResult.Yes))
                   Principale.Button2.PerformClick()
                   Principale.Button3.PerformClick()
                   Dim Numero = CInt(Principale.LblNumEst.Text)
                   Assert.Equal({CStr(Numero)}, Celle(Principale).Select(Function(C) C.Text).Where(Function(T) T <> ""))
                   ' Celle orders the cells by Tag, so the cell of number N sits at index N - 1.
                   Assert.Equal(CStr(Numero), Celle(Principale)(Numero - 1).Text)
                   Assert.Equal("1", Principale.LblTotNum.Text)
                   ' For a first draw of 37, the sequence would read "1° num. 37 " followed by a
                   ' new line.
                   Assert.Equal("1° num. " & Numero & " " & vbNewLine, Principale.TxtSeqNum.Text)
                   Dim Smorfia = IO.File.ReadAllLines(IO.Path.Combine(MyPath, "Service", "SmorfiaIta.txt"))
                   Assert.Equal(Smorfia(Numero), "- " & Principale.LblSmorfia.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EstraeOgniNumeroUnaVoltaEFermaANovanta()
        Esegui(Sub()
                   Dim Principale = Maschere.FrmMain
                   Rispondi(Premi(DialogResult.Yes))
                   Principale.Button2.PerformClick()
                   Dim Estratti As New List(Of String)
                   For Volta = 1 To 90
                       Principale.Button3.PerformClick()
                       Estratti.Add(Principale.LblNumEst.Text)
                   Next
                   Assert.Equal(Enumerable.Range(1, 90).Select(Function(N) CStr(N)), Estratti.OrderBy(Function(N) CInt(N)))
                   ' Ordering the cell texts by draw position and matching them to the draw list
                   ' shows that every cell holds a drawn number and none is blank.
                   Assert.Equal(Estratti, Celle(Principale).Select(Function(C) C.Text).OrderBy(Function(T) Estratti.IndexOf(T)))
                   Assert.StartsWith("90° num. " & Estratti.Last & " ", Principale.TxtSeqNum.Text)
                   Dim Sequenza = Principale.TxtSeqNum.Text
                   Principale.Button3.PerformClick()
                   ' The queued Yes answers the clear. Nothing is queued for the 91st press, so
                   ' its dialog is cancelled.
                   Assert.Equal({"CANCELLA TABELLONE", "ESTRAI NUMERO"}, Visti)
                   Assert.Equal("90", Principale.LblTotNum.Text)
                   Assert.Equal(Estratti.Last, Principale.LblNumEst.Text)
                   Assert.Equal(Sequenza, Principale.TxtSeqNum.Text)
               End Sub)
    End Sub
End Class
