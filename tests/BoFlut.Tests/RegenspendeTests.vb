Imports System.IO

Public Class RegenspendeTests
    <Fact>
    Sub Editor_neu_speichern_unter_und_laden()
        Lauf(Sub()
                 NeuesProjekt("Regen")
                 Dim datei = Path.Combine(Ordner, "Teststadt.rsp")
                 ' The editor opens modally. The answers queued after this one go, in order, to
                 ' the dialogs it opens itself: the empty-field message, the Save As file dialog
                 ' and its message, and the Load file dialog.
                 Antworte(Sub(f)
                              ' Der Editor zeigt die Regenspende des Projekts.
                              Assert.Equal("226,6", frmRegenspende.DataGridView1(1, 0).Value)
                              ' In einer Zelle gehen Entf, Pfeile, Pos1 und Ende durch, Buchstaben nicht.
                              frmRegenspende.DataGridView1.CurrentCell = frmRegenspende.DataGridView1(1, 0)
                              frmRegenspende.DataGridView1.BeginEdit(True)
                              For Each taste In {Keys.Delete, Keys.Left, Keys.Right, Keys.Home, Keys.End, Keys.A}
                                  Dim druck As New KeyEventArgs(taste)
                                  ' OnKeyDown is protected, so reflection calls it on the cell's
                                  ' editing control; only Keys.A is expected to come back with
                                  ' SuppressKeyPress set.
                                  GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmRegenspende.DataGridView1.EditingControl, {druck})
                                  Assert.Equal(taste = Keys.A, druck.SuppressKeyPress)
                              Next
                              ' CancelEdit leaves the cell's value unchanged.
                              frmRegenspende.DataGridView1.CancelEdit()
                              frmRegenspende.NeuToolStripMenuItem.PerformClick()
                              frmRegenspende.txtNsstadt.Text = "Teststadt"
                              For j = 0 To 16
                                  For k = 1 To 9
                                      ' Each cell gets k·100 - j followed by ",5". For example,
                                      ' row 5, column 4 gives 400 - 5 = 395, so "395,5", which is
                                      ' stored as t5 in the D45 element below.
                                      frmRegenspende.DataGridView1(k, j).Value = (k * 100 - j).ToString & ",5"
                                  Next
                              Next
                              ' Ein leeres Feld: nichts wird gespeichert.
                              frmRegenspende.DataGridView1(3, 5).Value = ""
                              ' The empty cell stops saving: only the message appears, answered
                              ' with OK, and no file is written.
                              frmRegenspende.SpeichernunterToolStripMenuItem.PerformClick()
                              Assert.False(File.Exists(datei))
                              frmRegenspende.DataGridView1(3, 5).Value = "7"
                              frmRegenspende.SpeichernunterToolStripMenuItem.PerformClick()
                              ' Loading replaces the city name and the grid with the chosen file's
                              ' content.
                              frmRegenspende.LadenToolStripMenuItem.PerformClick()
                              Assert.Equal("Bochum2015", frmRegenspende.txtNsstadt.Text)
                              Assert.Equal("226,6", frmRegenspende.DataGridView1(1, 0).Value)
                              ' Closing the editor ends its modal loop, so the menu click below
                              ' returns.
                              frmRegenspende.EndeToolStripMenuItem.PerformClick()
                          End Sub)
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Antworte(Sub(f) WaehleDatei(f, datei))
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Antworte(Sub(f) WaehleDatei(f, Path.Combine(Ordner, "Bochum2015.rsp")))
                 Form1.EditorRegenspendeToolStripMenuItem.PerformClick()

                 Dim xml = File.ReadAllText(datei)
                 Assert.Contains("<Stadt Stadt=""Teststadt"" />", xml)
                 ' Row 0 is stored as D5 and row 5 as D45, with the first three columns as t1 to
                 ' t3.
                 Assert.Contains("<D5 t1=""100,5"" t2=""200,5"" t3=""300,5""", xml)
                 Assert.Contains("<D45 t1=""95,5"" t2=""195,5"" t3=""7"" t5=""395,5""", xml)
                 ' Editing and loading in the editor leave the project's own rain file and its
                 ' data in place.
                 Assert.Equal(Path.Combine(Ordner, "Bochum2015.rsp"), rspfile)
                 Assert.Equal(273.3!, niederschlaege(0).ta(1))
             End Sub)
    End Sub

    <Fact>
    Sub Drucken_schreibt_den_Bericht_als_PDF()
        Lauf(Sub()
                 NeuesProjekt("Druck")
                 NeueFlaeche(1, "120", "Dach Nord")
                 NeueFlaeche(13, "80", "Hof")
                 Form1.txtQdr.Text = "2"
                 Form1.cbxJaerigkeit.SelectedIndex = 8
                 ' With two areas, txtQdr 2 and index 8, the result is 3,4 m³, which must reappear
                 ' in the PDF.
                 Assert.EndsWith("3,4 m³.", Form1.Label47.Text)
                 Dim ausgabe = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                 ' A second of slack before the start, so a file written right away still counts
                 ' as new.
                 Dim beginn = Date.Now.AddSeconds(-1)
                 ' Three dialogs are answered in order: the print form's Drucken button, the
                 ' accept button of the next dialog, then Schließen.
                 Antworte(Sub(f) Klicke(f, "Drucken"))
                 Antworte(Sub(f) CType(f.AcceptButton, Button).PerformClick())
                 Antworte(Sub(f) Klicke(f, "Schließen"))
                 Form1.DruckenToolStripMenuItem.PerformClick()

                 ' Der Regenspendeneditor öffnet denselben Dialog.
                 Antworte(Sub(f) frmRegenspende.DruckenToolStripMenuItem.PerformClick())
                 Antworte(Sub(f) Klicke(f, "Schließen"))
                 Antworte(Sub(f) f.Close())
                 Form1.EditorRegenspendeToolStripMenuItem.PerformClick()

                 ' CUPS-PDF schreibt die Datei nach ~/PDF.
                 Dim pdf As String = Nothing
                 ' Polls up to 60 times at 0,5 s intervals, 30 s in all, for a PDF newer than
                 ' beginn.
                 For i = 1 To 60
                     If Directory.Exists(ausgabe) Then pdf = Directory.GetFiles(ausgabe, "*.pdf").FirstOrDefault(Function(d) File.GetLastWriteTime(d) > beginn)
                     If pdf IsNot Nothing Then Exit For
                     Threading.Thread.Sleep(500)
                 Next
                 Assert.NotNull(pdf)
                 ' A further second lets the writer finish the file before it is read.
                 Threading.Thread.Sleep(1000)
                 ' The extractor writes to standard output because of "-". The quotes keep paths
                 ' with spaces whole, and UTF-8 keeps ³ and umlauts intact.
                 Dim aufruf As New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {
                     .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8}
                 Dim inhalt = Diagnostics.Process.Start(aufruf).StandardOutput.ReadToEnd()
                 Assert.Contains("Projekt: Druck", inhalt)
                 Assert.Contains("Dach Nord", inhalt)
                 Assert.Contains("3,4 m³", inhalt)
                 Assert.Contains("D1440", inhalt)
             End Sub)
    End Sub
End Class
