Imports System.IO

Public Class ProjektTests
    <Fact>
    Sub Neues_Projekt_legt_Datei_an_und_gibt_Felder_frei()
        Lauf(Sub()
                 NeuesProjekt("Muster")
                 ' Creating the project writes the named .svl file into the run folder at once.
                 Assert.True(File.Exists(Path.Combine(Ordner, "Muster.svl")))
                 Assert.Equal("Muster", Form1.txtProjektname.Text)
                 Assert.True(Form1.txtObjstrasse.Enabled And Form1.txtEigname.Enabled And Form1.txtPlanfirma.Enabled)
                 Assert.Equal("Projekt: Muster/Muster.svl", Form1.StatusStrip1.Items(0).Text)
                 Assert.Equal("Regenspende: Bochum2015/Bochum2015.rsp", Form1.StatusStrip1.Items(1).Text)
                 ' A created project adds the second tab; before one exists, only TabPage1 is
                 ' shown.
                 Assert.Equal({"TabPage1", "TabPage2"}, Form1.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))
                 Assert.True(Form1.DruckenToolStripMenuItem.Enabled)
                 Assert.False(contextchanged)
             End Sub)
    End Sub

    <Fact>
    Sub Neues_Projekt_ohne_Namen_wird_abgelehnt()
        Lauf(Sub()
                 ' Creating without a name shows a message answered with OK; the project dialog
                 ' stays open and needs its cancel button.
                 Antworte(Sub(f) frmProject.btnNewproject.PerformClick())
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Antworte(Sub(f) frmProject.btnBreakproject.PerformClick())
                 Form1.NeuToolStripMenuItem.PerformClick()
                 Assert.Empty(Directory.GetFiles(Ordner, "*.svl"))
                 Assert.False(Form1.txtObjstrasse.Enabled)
                 Assert.Equal(1, Form1.TabControl1.TabPages.Count)
             End Sub)
    End Sub

    <Fact>
    Sub Projektdaten_werden_gespeichert()
        Lauf(Sub()
                 NeuesProjekt("Daten")
                 Form1.txtObjstrasse.Text = "Hauptstraße 1"
                 Form1.txtEigname.Text = "Erika Muster"
                 Form1.txtPlanmail.Text = "plan@example.org"
                 ' Editing a field sets the change flag; saving shows a message, answered with OK,
                 ' and clears the flag.
                 Assert.True(contextchanged)
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Form1.SpeichernToolStripMenuItem.PerformClick()
                 Assert.False(contextchanged)
                 Dim xml = File.ReadAllText(Path.Combine(Ordner, "Daten.svl"))
                 Assert.Contains("ObjStrasse=""Hauptstraße 1""", xml)
                 Assert.Contains("EigName=""Erika Muster""", xml)
                 Assert.Contains("PlMail=""plan@example.org""", xml)
             End Sub)
    End Sub

    <Fact>
    Sub Speichern_unter_und_Oeffnen_bringen_das_Projekt_zurueck()
        Lauf(Sub()
                 NeuesProjekt("Alt")
                 NeueFlaeche(1, "120", "Dach Nord")
                 Form1.txtObjplzort.Text = "44787 Bochum"
                 Form1.cbxGelaendeneigung.SelectedIndex = 2
                 Dim kopie = Path.Combine(Ordner, "Kopie.svl")
                 Antworte(Sub(f) WaehleDatei(f, kopie))
                 Antworte(Sub(f) Klicke(f, "OK"))
                 ' Save As takes the path from the file dialog and then shows a message;
                 ' projektfile follows the new path.
                 Form1.SpeichernunterToolStripMenuItem.PerformClick()
                 Assert.Equal(kopie, projektfile)

                 ' Eine ungespeicherte Änderung: Öffnen fragt, Nein verwirft sie.
                 NeueFlaeche(9, "50", "Hof")
                 Form1.txtObjplzort.Text = ""
                 ' Open first asks about the unsaved area and text; No discards them, and then the
                 ' file dialog loads the copy.
                 Antworte(Sub(f) Klicke(f, "No"))
                 Antworte(Sub(f) WaehleDatei(f, kopie))
                 Form1.ÖffnenToolStripMenuItem.PerformClick()
                 Assert.Equal({"Dach Nord"}, flaechen.Select(Function(fl) fl.bemerkung))
                 Assert.Equal(1, Form1.lbxFlaeche.Items.Count)
                 Assert.Equal("44787 Bochum", Form1.txtObjplzort.Text)
                 Assert.Equal(2, Form1.cbxGelaendeneigung.SelectedIndex)
                 ' The status keeps the project name Alt next to the new file name.
                 Assert.Equal("Projekt: Alt/Kopie.svl", Form1.StatusStrip1.Items(0).Text)
                 ' Loading also restores the rain data, whose first value equals the one loaded at
                 ' start.
                 Assert.Equal(226.6!, niederschlaege(0).ta(0))
                 Assert.False(contextchanged)
                 ' The discarded area never reached the original file either.
                 Assert.DoesNotContain("Hof", File.ReadAllText(Path.Combine(Ordner, "Alt.svl")))
             End Sub)
    End Sub
End Class
