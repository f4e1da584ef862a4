''' <summary>
''' Starts the program behind FrmMain's expiry check and runs each test on its thread. FrmMain's
''' Load refuses today, so the default FrmMain is shown with that handler detached, after running
''' what Load runs past its check (CreaTabellone, ImpostazioniIniziali). The forms and Module1's
''' state are shared by all the tests, so they live on one thread with a message loop, where a
''' timer answers the modal dialogs that the program opens.
''' </summary>
Friend Module Programma
    Private Contesto As SynchronizationContext
    Private WithEvents Risponditore As System.Windows.Forms.Timer
    Private ReadOnly Risposte As New Queue(Of Action(Of Form))
    ''' <summary>The captions of the dialogs opened during the running test, in order.</summary>
    Public ReadOnly Visti As New List(Of String)

    Public Function Maschere() As Global.Tombola_semplice.My.MyProject.MyForms
        Return Global.Tombola_semplice.My.MyProject.Forms
    End Function

    Public Sub Esegui(Azione As Action)
        SyncLock Risposte
            If Contesto Is Nothing Then Avvia()
        End SyncLock
        Dim Errore As Exception = New TimeoutException("The program did not answer within a minute.")
        Dim Finito As New ManualResetEvent(False)
        Contesto.Post(Sub()
                          Visti.Clear()
                          Risposte.Clear()
                          Try
                              Azione()
                              Errore = Nothing
                          Catch Ex As Exception
                              Errore = Ex
                          End Try
                          Finito.Set()
                      End Sub, Nothing)
        Finito.WaitOne(60000)
        If Errore IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Errore).Throw()
    End Sub

    Private Sub Avvia()
        Dim Pronto As New ManualResetEvent(False)
        Dim Filo As New Thread(Sub()
                                   Contesto = New WindowsFormsSynchronizationContext
                                   SynchronizationContext.SetSynchronizationContext(Contesto)
                                   Risponditore = New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                   MyPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
                                   Apri()
                                   Pronto.Set()
                                   Application.Run()
                               End Sub)
        Filo.SetApartmentState(ApartmentState.STA)
        Filo.IsBackground = True
        Filo.Start()
        Pronto.WaitOne()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Contesto.Send(Sub() Application.ExitThread(), Nothing)
    End Sub

    ''' <summary>Shows a new default FrmMain, as its Load leaves it past the expiry check.</summary>
    Public Function Apri() As FrmMain
        Dim Principale = Maschere.FrmMain
        Stacca(Principale)
        NumLbl = 1
        CreaTabellone()
        Principale.ImpostazioniIniziali()
        Principale.Show()
        Return Principale
    End Function

    ''' <summary>Detaches FrmMain's Load, which holds the expiry check, so the form can be shown.</summary>
    Public Sub Stacca(Principale As FrmMain)
        Dim Carica = GetType(FrmMain).GetMethod("Form1_Load", BindingFlags.NonPublic Or BindingFlags.Instance)
        RemoveHandler Principale.Load, CType([Delegate].CreateDelegate(GetType(EventHandler), Principale, Carica), EventHandler)
    End Sub

    ''' <summary>
    ''' Runs Azione with MyPath on a new folder, whose Service folder is empty or holds a copy of the
    ''' shipped files.
    ''' </summary>
    Public Sub AltroPercorso(Copia As Boolean, Azione As Action)
        Dim Originale = MyPath
        MyPath = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim Servizio = IO.Directory.CreateDirectory(IO.Path.Combine(MyPath, "Service")).FullName
        For Each File In If(Copia, IO.Directory.GetFiles(IO.Path.Combine(Originale, "Service")), {})
            IO.File.Copy(File, IO.Path.Combine(Servizio, IO.Path.GetFileName(File)))
        Next
        Try
            Azione()
        Finally
            IO.Directory.Delete(MyPath, True)
            MyPath = Originale
        End Try
    End Sub

    ''' <summary>Runs CaricaImpostazioni on a settings file of these lines, joined by CRLF, alone in its folder.</summary>
    Public Sub CaricaDa(ParamArray Righe() As String)
        AltroPercorso(False, Sub()
                                 IO.File.WriteAllText(IO.Path.Combine(MyPath, "Service", "TombolaSemplice.ini"), String.Join(vbCrLf, Righe))
                                 CaricaImpostazioni("Tombola")
                             End Sub)
    End Sub

    ''' <summary>Queues the answers to the next dialogs; a dialog with none is cancelled.</summary>
    Public Sub Rispondi(ParamArray Azioni() As Action(Of Form))
        For Each Azione In Azioni
            Risposte.Enqueue(Azione)
        Next
    End Sub

    Public Function Premi(Esito As DialogResult, Optional Scelta As Action = Nothing) As Action(Of Form)
        Return Sub(Dialogo)
                   If Scelta IsNot Nothing Then Scelta()
                   Dialogo.DialogResult = Esito
               End Sub
    End Function

    Public Function Scrivi(Testo As String) As Action(Of Form)
        Return Sub(Dialogo)
                   Dialogo.Controls.OfType(Of TextBox).Single().Text = Testo
                   Dialogo.DialogResult = DialogResult.OK
               End Sub
    End Function

    Private Sub Risponditore_Tick(sender As Object, e As EventArgs) Handles Risponditore.Tick
        For Each Dialogo As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Dialogo.Modal AndAlso Dialogo.Visible Then
                Visti.Add(Dialogo.Text)
                If Risposte.Count > 0 Then Risposte.Dequeue()(Dialogo) Else Dialogo.DialogResult = DialogResult.Cancel
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Raises a control's event through its protected On method, as the user would.</summary>
    Public Sub Solleva(Oggetto As Object, Evento As String, Optional Argomenti As EventArgs = Nothing)
        Oggetto.GetType().GetMethod("On" & Evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Oggetto, {If(Argomenti, EventArgs.Empty)})
    End Sub

    ''' <summary>A layout pass: Resize, then Paint.</summary>
    Public Sub Impagina(Principale As FrmMain)
        Solleva(Principale, "Resize")
        Using Immagine As New Bitmap(1, 1), Grafica = Graphics.FromImage(Immagine)
            Solleva(Principale, "Paint", New PaintEventArgs(Grafica, Principale.ClientRectangle))
        End Using
    End Sub

    Public Function Celle(Principale As FrmMain) As Label()
        Return Principale.Tabellone.Controls.OfType(Of Label)().OrderBy(Function(C) CInt(C.Tag)).ToArray()
    End Function
End Module
