Public Class AvvioTest
    <Fact>
    Public Sub ScadenzaAvvisaEChiudeSenzaChiedere()
        Esegui(Sub()
                   Dim Principale As New FrmMain
                   Rispondi(Premi(DialogResult.OK))
                   Try
                       Principale.Show()
                   Catch Ex As ObjectDisposedException
                       ' Mono's Show meets the form that its own Load has closed.
                   End Try
                   Assert.Equal({"PROGRAMMA TOMBOLA"}, Visti)
                   Assert.True(Principale.IsDisposed)
               End Sub)
    End Sub
End Class
