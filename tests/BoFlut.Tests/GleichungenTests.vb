''' <summary>
''' Checks the equation results on the main form against values worked out by hand. Most tests start
''' a fresh project with the default rain data and add areas through the modal area dialog. They
''' then change text and combo boxes on Form1 and read the formatted texts, which are expected to
''' update without a button press. Only the pipe sizing needs btnBerechnen to fill its list. The
''' last test drives the separate Prandtl-Colebrock calculator through a queued answer, because its
''' menu item opens it modally.
''' </summary>
Public Class GleichungenTests
    <Fact>
    Sub Gleichung20_Rueckhaltevolumen_je_Maximalereignis()
        Lauf(Sub()
                 NeuesProjekt("G20")
                 NeueFlaeche(9, "1000", "Hof")
                 ' (r(10,30) · 1000 - r(10,2) · 1000) · 600 / 10^7 = (353,3 - 191,7) · 0,06
                 Assert.EndsWith("9,7 m³.", Form1.txtErgebnis18.Text)
                 ' Index 2 selects the 100-year event, and its 423,2 replaces 353,3 in the same
                 ' formula: (423,2 - 191,7) · 0,06 = 231,5 · 0,06 = 13,89.
                 Form1.cbxMaxereignis.SelectedIndex = 2
                 Assert.Contains("100-Jährige", Form1.txtGleichung18.Text)
                 Assert.Contains("423,2 l/s", Form1.txtGleichung18.Text)
                 Assert.EndsWith("13,89 m³.", Form1.txtErgebnis18.Text)
             End Sub)
    End Sub

    <Fact>
    Sub Gleichung21_Leitungsleistung_und_Rueckhaltung_je_Dauerstufe()
        Lauf(Sub()
                 NeuesProjekt("G21")
                 NeueFlaeche(9, "1000", "Hof")
                 ' These inputs match the calculator test below, and both are expected to give 3,9
                 ' l/s at 0,5 m/s.
                 Form1.txtLeitungsquerschnitt.Text = "100"
                 Form1.txtLeitungsgefaelle.Text = "5"
                 Form1.cbxKb.SelectedIndex = 2
                 Assert.Contains("Prandtl-Colebrock 3,9 l/s bei einer Fließgeschwindigkeit von 0,5 m/s", Form1.txt19pc.Text)
                 Assert.Contains("r(5,30) beträgt 12,5 m³", Form1.txt19pc.Text)
                 Assert.Contains("r(10,30) beträgt 18,9 m³", Form1.txt19pc.Text)
                 Assert.Contains("r(15,30) beträgt 22,3 m³", Form1.txt19pc.Text)
                 Assert.EndsWith("22,3 m³.", Form1.Label45.Text)
             End Sub)
    End Sub

    <Fact>
    Sub Gleichung22_Volumen_je_Dauerstufe_und_Jaehrlichkeit()
        Lauf(Sub()
                 NeuesProjekt("G22")
                 NeueFlaeche(9, "1000", "Hof")
                 Form1.txtQdr.Text = "5"
                 Form1.cbxJaerigkeit.SelectedIndex = 8
                 ' 900 m² · r(30,100) / 10000 · 30 · 1,15 · 0,06 - 30 · 1,15 · 5 · 0,06 = 32,8 m³
                 Assert.Equal(4, Form1.lbxGleichung20.SelectedIndex)
                 Assert.EndsWith("32,8 m³.", Form1.Label47.Text)
                 Form1.cbxJaerigkeit.SelectedIndex = 1
                 ' Index 1 is the 2-year setting, as Label46 states, and the highlighted entry
                 ' moves from index 4 to index 3.
                 Assert.Equal(3, Form1.lbxGleichung20.SelectedIndex)
                 Assert.Contains("T = 2 a und einem Drosselabfluss von QDR = 5 l/s", Form1.Label46.Text)
                 Assert.EndsWith("9,2 m³.", Form1.Label47.Text)
                 ' Die Liste zeigt negative Volumen, erst die Grafik setzt sie auf 0.
                 Assert.Equal("VRR für t = 1440 min = -450,3 m³", Form1.lbxGleichung20.Items(16))
             End Sub)
    End Sub

    <Fact>
    Sub Leitungsbemessung_schlaegt_Nennweiten_vor()
        Lauf(Sub()
                 NeuesProjekt("Leitung")
                 NeueFlaeche(1, "200", "Dach")
                 NeueFlaeche(9, "100", "Hof")
                 Form1.TabControl1.SelectedTab = Form1.TabPage7
                 ' SetSelected does not raise Click, so Mausklick follows to run the list's click
                 ' handling before the labels are read.
                 Form1.lbxLeitung.SetSelected(0, True)
                 Form1.lbxLeitung.SetSelected(1, True)
                 Mausklick(Form1.lbxLeitung)
                 Assert.Equal("Dachfläche= 200 m²", Form1.lblDach.Text)
                 Assert.Equal("Grundstücksflächen = 100 m²", Form1.lblRest.Text)
                 ' DIN 1986-100: r(5,5) für das Dach, r(5,2) für das Grundstück
                 Assert.Equal("9,47 l/s", Form1.lblSummeabfluss.Text)
                 Form1.btnBerechnen.PerformClick()
                 ' Ab DN150 trägt die Leitung den Abfluss schon unter dem Mindestgefälle von 1000/DN ‰.
                 Assert.Equal({"DN100 Innendurchmesser=96mm    Gefälle=48‰    qls=9,5l/s    vms=1,76m/s",
                               "DN125 Innendurchmesser=113mm    Gefälle=21‰    qls=9,6l/s    vms=1,28m/s",
                               "DN150 Innendurchmesser=146mm    Gefälle=7‰    qls=10,8l/s    vms=0,86m/s"}, Form1.lbxQuerschnitte.Items.Cast(Of String).Take(3))
                 ' By the rule above, DN150 needs 1000/150 ≈ 6,7‰, listed as 7‰, and DN300 needs
                 ' 1000/300 ≈ 3,3‰, listed as 4‰. DN100 needs 48‰, far above its 10‰ minimum, to
                 ' carry 9,47 l/s.
                 Assert.Equal("DN300 Innendurchmesser=290mm    Gefälle=4‰    qls=49,9l/s    vms=1,01m/s", Form1.lbxQuerschnitte.Items(6))
                 ' Switching this option clears the proposals, so btnBerechnen must run again;
                 ' DN100 then needs 36‰ instead of 48‰.
                 Form1.rbtHd1.PerformClick()
                 Assert.Empty(Form1.lbxQuerschnitte.Items)
                 Form1.btnBerechnen.PerformClick()
                 Assert.Equal("DN100 Innendurchmesser=96mm    Gefälle=36‰    qls=9,5l/s    vms=1,31m/s", Form1.lbxQuerschnitte.Items(0))

                 ' Vorgaben setzen Dauerstufe und Jährlichkeiten, eine eigene Wahl hebt sie auf.
                 Form1.cbxBemessung.SelectedIndex = 3
                 ' Preset index 3 sets the duration to index 1 and both return-period boxes to
                 ' index 3.
                 Assert.Equal({1, 3, 3}, {Form1.cbxLeitungregendauer.SelectedIndex, Form1.cbxLeitungdach.SelectedIndex, Form1.cbxLeitunggrund.SelectedIndex})
                 ' The simulated click comes before the new index, and the change is then expected
                 ' to clear the preset to -1.
                 Mausklick(Form1.cbxLeitungdach)
                 Form1.cbxLeitungdach.SelectedIndex = 5
                 Assert.Equal(-1, Form1.cbxBemessung.SelectedIndex)
             End Sub)
    End Sub

    <Fact>
    Sub Prandtl_Colebrock_Rechner()
        Lauf(Sub()
                 ' Queued before the menu click, which opens the calculator modally and returns
                 ' only after f.Close.
                 Antworte(Sub(f)
                              frmPrandtl_Colebrock.txtQuerschnitt.Text = "100"
                              frmPrandtl_Colebrock.txtGefaelle.Text = "5"
                              frmPrandtl_Colebrock.cbxKb.SelectedIndex = 2
                              frmPrandtl_Colebrock.btnBerechne.PerformClick()
                              Assert.Equal({"3,9", "0,5"}, {frmPrandtl_Colebrock.txtQ.Text, frmPrandtl_Colebrock.txtV.Text})
                              frmPrandtl_Colebrock.rbtHd07.Checked = True
                              frmPrandtl_Colebrock.btnBerechne.PerformClick()
                              ' With rbtHd07 checked, the same pipe gives 2,9 l/s at 0,49 m/s.
                              Assert.Equal({"2,9", "0,49"}, {frmPrandtl_Colebrock.txtQ.Text, frmPrandtl_Colebrock.txtV.Text})
                              f.Close()
                          End Sub)
                 Form1.PrandtlColebrockToolStripMenuItem.PerformClick()
             End Sub)
    End Sub
End Class
