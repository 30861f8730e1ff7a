Imports System.IO

Public Class StartTests
    <Fact>
    Sub Start_schreibt_und_liest_Bochum2015_und_zeigt_nur_Tab1()
        Lauf(Sub()
                 ' The start alone, before any project, writes the default rain file into the
                 ' fresh folder and loads it.
                 Assert.True(File.Exists(Path.Combine(Ordner, "Bochum2015.rsp")))
                 Assert.Equal(5, niederschlaege(0).dmin)
                 Assert.Equal(226.6!, niederschlaege(0).ta(0))
                 ' Row 16, the last of 17, is the 1440-minute duration; ta(8) is its ninth value.
                 Assert.Equal(1440, niederschlaege(16).dmin)
                 Assert.Equal(10.1!, niederschlaege(16).ta(8))
                 ' Without a project, only the first tab shows, and the project fields and Save
                 ' stay disabled.
                 Assert.Equal({"TabPage1"}, Form1.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))
                 Assert.Equal("Projekt: N/A", Form1.StatusStrip1.Items(0).Text)
                 Assert.False(Form1.txtObjstrasse.Enabled)
                 Assert.False(Form1.SpeichernToolStripMenuItem.Enabled)
                 Assert.False(contextchanged)
             End Sub)
    End Sub

    <Fact>
    Sub Abflussbeiwerte_zeigt_zwei_Ueberschriften_und_26_Beiwerte()
        Lauf(Sub()
                 Antworte(Sub(f)
                              Dim zeilen = frmAbflussbeiwerte.lbxAbflussbeiwert.Items.Cast(Of String).ToList()
                              ' 28 lines: headings at index 0 and 14, so 13 values follow each
                              ' heading, with each value read from column 70 on.
                              Assert.Equal(28, zeilen.Count)
                              Assert.Equal("wasserundurchlässige Fläche", zeilen(0))
                              Assert.Equal("teildurchlässige Fläche", zeilen(14))
                              Assert.StartsWith("   Schrägdach-Metall", zeilen(1))
                              Assert.Equal("1", zeilen(1).Substring(70))
                              Assert.Equal("0,3", zeilen(27).Substring(70))
                              frmAbflussbeiwerte.btnSchliessen.PerformClick()
                          End Sub)
                 Form1.AbflussbeiwerteToolStripMenuItem.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Sub Info_zeigt_Titel_und_Version()
        Lauf(Sub()
                 Antworte(Sub(f)
                              Assert.Equal("BoFlut", FormInfo.lblTitel.Text)
                              Assert.Equal("Version 1.0.0.0", FormInfo.lblVersion.Text)
                              Assert.StartsWith("Entwässerungsplanung", FormInfo.lblBeschreibung.Text)
                              FormInfo.btnOK.PerformClick()
                          End Sub)
                 Form1.InfoToolStripMenuItem.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Sub Beenden_fragt_nach_und_speichert_bei_Ja()
        Lauf(Sub()
                 NeuesProjekt("Ende")
                 Form1.txtEigname.Text = "Erika Muster"
                 ' The reference is kept because reading Form1 after closing would return a new
                 ' default instance.
                 Dim fenster = Form1
                 ' Exit asks about the unsaved change; Yes saves, which shows a message answered
                 ' with OK.
                 Antworte(Sub(f) Klicke(f, "Yes"))
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Form1.BeendenToolStripMenuItem.PerformClick()
                 Assert.True(fenster.IsDisposed)
                 ' The change was written to the file before the form closed.
                 Assert.Contains("EigName=""Erika Muster""", File.ReadAllText(Path.Combine(Ordner, "Ende.svl")))
             End Sub)
    End Sub
End Class
