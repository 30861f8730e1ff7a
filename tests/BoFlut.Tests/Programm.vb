Imports System.Collections.Concurrent
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Führt die Tests auf einem einzigen UI-Thread aus, wie das Programm selbst läuft, und
''' beantwortet die modalen Fenster, die ein Test öffnet, der Reihe nach.
''' </summary>
Friend Module Programm
    ''' <summary>
    ''' Jobs for the UI thread, run one at a time in the order Lauf adds them.
    ''' </summary>
    Private ReadOnly auftraege As New BlockingCollection(Of Action)
    ''' <summary>
    ''' Scripted answers for modal windows, taken first in, first out by Antworten_Tick; a run must
    ''' use up all of them.
    ''' </summary>
    Private ReadOnly antworten As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' Created on the first Lauf and then reused, so the forms and module state stay on one STA
    ''' thread.
    ''' </summary>
    Private faden As Thread
    ''' <summary>
    ''' First error of a run, coming from the test, a UI handler or an answer; Lauf rethrows it on
    ''' the caller's thread.
    ''' </summary>
    Private fehler As Exception
    ''' <summary>
    ''' The window answered last, so later ticks skip it while it stays open.
    ''' </summary>
    Private zuletzt As Form
    ''' <summary>
    ''' Windows whose answer is still running; ticks leave them alone until that answer returns.
    ''' </summary>
    Private ReadOnly laufend As New HashSet(Of Form)
    Friend Ordner As String

    ' Die Standardinstanzen des Programms (My.Forms).
    ReadOnly Property Form1 As Global.BoFlut.Form1
        Get
            Return Global.BoFlut.My.MyProject.Forms.Form1
        End Get
    End Property
    ReadOnly Property frmProject As Global.BoFlut.frmProject
        Get
            Return Global.BoFlut.My.MyProject.Forms.frmProject
        End Get
    End Property
    ReadOnly Property frmFlaeche As Global.BoFlut.frmFlaeche
        Get
            Return Global.BoFlut.My.MyProject.Forms.frmFlaeche
        End Get
    End Property
    ReadOnly Property frmRegenspende As Global.BoFlut.frmRegenspende
        Get
            Return Global.BoFlut.My.MyProject.Forms.frmRegenspende
        End Get
    End Property
    ReadOnly Property frmAbflussbeiwerte As Global.BoFlut.frmAbflussbeiwerte
        Get
            Return Global.BoFlut.My.MyProject.Forms.frmAbflussbeiwerte
        End Get
    End Property
    ReadOnly Property frmPrandtl_Colebrock As Global.BoFlut.frmPrandtl_Colebrock
        Get
            Return Global.BoFlut.My.MyProject.Forms.frmPrandtl_Colebrock
        End Get
    End Property
    ReadOnly Property FormInfo As Global.BoFlut.FormInfo
        Get
            Return Global.BoFlut.My.MyProject.Forms.FormInfo
        End Get
    End Property
    ReadOnly Property FormDrucken As Global.BoFlut.FormDrucken
        Get
            Return Global.BoFlut.My.MyProject.Forms.FormDrucken
        End Get
    End Property

    ''' <summary>
    ''' Startet das Programm neu in einem leeren Ordner und führt dann ablauf auf dem UI-Thread aus.
    ''' </summary>
    Sub Lauf(ablauf As Action)
        If faden Is Nothing Then
            faden = New Thread(Sub()
                                   ' German culture gives the decimal commas that the asserted
                                   ' texts use, such as "9,7 m³".
                                   Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                                   AddHandler Application.ThreadException, Sub(s, e) fehler = e.Exception
                                   ' Ticks run whenever the thread pumps messages, including
                                   ' inside the loop of any open modal dialog.
                                   Dim uhr As New System.Windows.Forms.Timer With {.Interval = 50}
                                   AddHandler uhr.Tick, AddressOf Antworten_Tick
                                   uhr.Start()
                                   ' Blocks until the next job arrives; the loop never ends, hence
                                   ' IsBackground below.
                                   For Each auftrag In auftraege.GetConsumingEnumerable()
                                       auftrag()
                                   Next
                                   End Sub)
            faden.SetApartmentState(ApartmentState.STA)
            faden.IsBackground = True
            faden.Start()
        End If
        Dim fertig As New ManualResetEventSlim
        auftraege.Add(Sub()
                          Try
                              fehler = Nothing
                              antworten.Clear()
                              zuletzt = Nothing
                              Neustart()
                              ablauf()
                              ' A leftover answer means an expected window never opened.
                              Assert.Empty(antworten)
                          Catch ex As Exception
                              ' An error already recorded by a handler or the timer is kept, as it
                              ' usually causes the later failure.
                              If fehler Is Nothing Then fehler = ex
                          Finally
                              fertig.Set()
                          End Try
                      End Sub)
        If Not fertig.Wait(60000) Then Throw New TimeoutException("Test hängt")
        ' ExceptionDispatchInfo keeps the original stack trace when rethrowing.
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    ''' <summary>
    ''' Wie ein Programmstart: neue Standardinstanzen, Form1 wird angezeigt.
    ''' </summary>
    Private Sub Neustart()
        ' Copied first, because disposing forms changes OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' Cleared instances are rebuilt on the next access through the properties above.
        With Global.BoFlut.My.MyProject.Forms
            .Form1 = Nothing
            .frmAbflussbeiwerte = Nothing
            .frmRegenspende = Nothing
            .frmFlaeche = Nothing
            .frmProject = Nothing
            .frmPrandtl_Colebrock = Nothing
            .FormDrucken = Nothing
            .FormInfo = Nothing
        End With
        ' Der Modulzustand wie bei einem neuen Prozess.
        ReDim flaechen(0)
        ReDim niederschlaege(16)
        progstart = False
        indexchanger = False
        change = False
        contextchanged = False
        dachflaeche = 0
        restflaeche = 0
        projektfile = Nothing
        rspfile = Nothing
        rsppfad = Nothing
        ' A new folder per run keeps files written by earlier tests out of this one.
        Ordner = IO.Path.Combine(IO.Path.GetTempPath(), "boflut-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Ordner)
        Environment.CurrentDirectory = Ordner
        Form1.Show()
    End Sub

    ''' <summary>
    ''' Die nächste modale Fensterantwort: antwort bekommt das Fenster.
    ''' </summary>
    Sub Antworte(antwort As Action(Of Form))
        ' Must be queued before the action that opens the window, since that action blocks in the
        ' modal loop until the window closes.
        antworten.Enqueue(antwort)
    End Sub

    Private Sub Antworten_Tick(sender As Object, e As EventArgs)
        Dim oben = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal And f.Visible)
        If oben Is Nothing OrElse oben Is zuletzt OrElse laufend.Contains(oben) Then Exit Sub
        zuletzt = oben
        ' Dieselbe Instanz kann gleich wieder modal geöffnet werden.
        AddHandler oben.VisibleChanged, Sub(s, a) If s Is zuletzt And Not oben.Visible Then zuletzt = Nothing
        If antworten.Count = 0 Then
            ' With no answer queued, the error is recorded and the window closed so the test does
            ' not hang.
            fehler = New Exception("Unerwartetes Fenster: " & oben.Text)
            oben.Close()
        Else
            Dim antwort = antworten.Dequeue()
            ' BeginInvoke runs the answer after the tick returns, so answers that open further
            ' dialogs are not nested inside the timer handler.
            oben.BeginInvoke(New Action(Sub()
                                            laufend.Add(oben)
                                            Try
                                                antwort(oben)
                                            Catch ex As Exception
                                                fehler = ex
                                                oben.Close()
                                            Finally
                                                laufend.Remove(oben)
                                            End Try
                                        End Sub))
        End If
    End Sub

    ''' <summary>
    ''' Datei > Neu mit dem Namen name und Bochum2015.rsp.
    ''' </summary>
    Sub NeuesProjekt(name As String)
        ' The project dialog gets the name and opens the file dialog, which takes the second
        ' answer. The third answer goes to the project dialog once it is topmost again.
        Antworte(Sub(f)
                     frmProject.txtProjectname.Text = name
                     frmProject.btnRegenspende.PerformClick()
                 End Sub)
        Antworte(Sub(f) WaehleDatei(f, IO.Path.Combine(Ordner, "Bochum2015.rsp")))
        Antworte(Sub(f) frmProject.btnNewproject.PerformClick())
        Form1.NeuToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Tab Flächen > Hinzufügen mit Typ, Fläche und Bemerkung.
    ''' </summary>
    Sub NeueFlaeche(typ As Integer, flaeche As String, bemerkung As String)
        Form1.TabControl1.SelectedTab = Form1.TabPage2
        Antworte(Sub(f)
                     frmFlaeche.cbxTyp.SelectedIndex = typ
                     frmFlaeche.txtFlaeche.Text = flaeche
                     frmFlaeche.txtBemerkung.Text = bemerkung
                     frmFlaeche.btnOK.PerformClick()
                 End Sub)
        Form1.btnAddflaeche.PerformClick()
    End Sub

    ''' <summary>
    ''' Klickt im Fenster f auf den Knopf mit dem Text text (Meldungen, Datei- und Druckdialog).
    ''' </summary>
    Sub Klicke(f As Form, text As String)
        ' First throws when no visible button has that text; inside an answer this becomes the
        ' run's error.
        Steuerelemente(f).OfType(Of Button).First(Function(b) b.Text = text And b.Visible).PerformClick()
    End Sub

    ''' <summary>
    ''' Wählt im Dateidialog die Datei pfad und bestätigt.
    ''' </summary>
    Sub WaehleDatei(f As Form, pfad As String)
        ' The file dialog's editable combo box is its file-name field.
        Steuerelemente(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    Function Steuerelemente(c As Control) As IEnumerable(Of Control)
        ' Depth-first: each child is followed by its own descendants.
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Steuerelemente(k)))
    End Function

    ''' <summary>
    ''' Ein Klick, wie ihn die Maus auslöst.
    ''' </summary>
    Sub Mausklick(c As Control)
        ' OnClick is protected, and ListBox and ComboBox lack PerformClick, so reflection raises
        ' Click as a mouse would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub
End Module
