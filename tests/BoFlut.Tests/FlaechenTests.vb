''' <summary>
''' Drives Form1 and the area dialog through their buttons and list. It then checks the shared
''' flaechen array, the list rows, the sum labels and which tab pages exist. Dialog steps are passed
''' to Antworte before the click that opens the dialog.
''' </summary>
Public Class FlaechenTests
    Private Shared Function Seiten() As IEnumerable(Of String)
        ' Names of the current tab pages in their order, so a whole tab set can be compared at
        ' once.
        Return Form1.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToList()
    End Function

    <Fact>
    Sub Hinzufuegen_zeigt_Flaechen_Summen_und_Tabs()
        Lauf(Sub()
                 NeuesProjekt("Flaechen")
                 NeueFlaeche(1, "120", "Dach Nord")
                 NeueFlaeche(13, "80", "Hof")
                 Dim zeilen = Form1.lbxFlaeche.Items.Cast(Of String).ToList()
                 Assert.Equal(2, zeilen.Count)
                 ' The remark is padded to 20 characters before the area: "Dach Nord" plus 11
                 ' spaces, "Hof" plus 17.
                 Assert.StartsWith("Dach Nord           120 m²", zeilen(0))
                 ' Type 1 gives a row ending in X, and type 13 gives one without it.
                 Assert.EndsWith("X", zeilen(0))
                 Assert.StartsWith("Hof                 80 m²", zeilen(1))
                 Assert.DoesNotContain("X", zeilen(1))
                 Assert.Equal("200 m²", Form1.Label2.Text)
                 Assert.Equal("192 m²", Form1.Label4.Text)
                 Assert.Equal("152 m²", Form1.Label60.Text)
                 Assert.Equal("200 m²", Form1.Label44.Text)
                 Assert.Equal("100 %", Form1.Label15.Text)
                 ' Adding the first area opens tabs 4 to 7. TabPage3 stays out unless bochum is
                 ' set, as the last test shows.
                 Assert.Equal({"TabPage1", "TabPage2", "TabPage4", "TabPage5", "TabPage6", "TabPage7"}, Seiten())
                 Assert.True(contextchanged)
             End Sub)
    End Sub

    <Fact>
    Sub Leere_Bemerkung_wird_abgelehnt()
        Lauf(Sub()
                 NeuesProjekt("Leer")
                 Form1.TabControl1.SelectedTab = Form1.TabPage2
                 ' Steps for the dialog with an area but no remark, for the message box its OK
                 ' raises, and for cancelling the dialog that is still open.
                 Antworte(Sub(f)
                              frmFlaeche.txtFlaeche.Text = "50"
                              frmFlaeche.btnOK.PerformClick()
                          End Sub)
                 Antworte(Sub(f) Klicke(f, "OK"))
                 Antworte(Sub(f) frmFlaeche.btnAbbrechen.PerformClick())
                 Form1.btnAddflaeche.PerformClick()
                 ' Rejected input leaves the single empty placeholder in flaechen, the element
                 ' frmFlaeche fills first, and leaves the project unchanged.
                 Assert.Equal(1, flaechen.Length)
                 Assert.Null(flaechen(0).bemerkung)
                 Assert.Empty(Form1.lbxFlaeche.Items)
                 Assert.False(contextchanged)
             End Sub)
    End Sub

    <Fact>
    Sub Aendern_fuellt_den_Dialog_und_schreibt_die_Flaeche_zurueck()
        Lauf(Sub()
                 NeuesProjekt("Aendern")
                 NeueFlaeche(1, "120", "Dach Nord")
                 NeueFlaeche(13, "80", "Hof")
                 ' Focus as a mouse moves it: onto the list before the row is selected, then onto the button.
                 Form1.lbxFlaeche.Focus()
                 Form1.lbxFlaeche.SelectedIndex = 1
                 Mausklick(Form1.lbxFlaeche)
                 Antworte(Sub(f)
                              ' The dialog opens in change mode with row 1's values: type 13, area
                              ' 80, remark Hof.
                              Assert.Equal(13, frmFlaeche.cbxTyp.SelectedIndex)
                              Assert.Equal("80", frmFlaeche.txtFlaeche.Text)
                              Assert.Equal("Hof", frmFlaeche.txtBemerkung.Text)
                              frmFlaeche.txtFlaeche.Text = "100,5"
                              frmFlaeche.cbxTyp.SelectedIndex = 9
                              frmFlaeche.btnOK.PerformClick()
                          End Sub)
                 Form1.btnChangeflaeche.Focus()
                 Form1.btnChangeflaeche.PerformClick()
                 Assert.Equal(2, flaechen.Length)
                 Assert.StartsWith("Hof                 100,5 m²", Form1.lbxFlaeche.Items(1))
                 Assert.Contains("Abflussbeiwert = 1 | 0,9", Form1.lbxFlaeche.Items(1))
                 ' 120 + 100,5 = 220,5 m². The row keeps its remark but now shows the coefficients
                 ' of type 9.
                 Assert.Equal("220,5 m²", Form1.Label2.Text)
                 ' change is false again afterwards, so the next add does not overwrite this row.
                 Assert.False(change)
             End Sub)
    End Sub

    <Fact>
    Sub Loeschen_rueckt_nach_und_die_letzte_Flaeche_schliesst_die_Tabs()
        Lauf(Sub()
                 NeuesProjekt("Loeschen")
                 NeueFlaeche(1, "120", "A")
                 NeueFlaeche(13, "80", "B")
                 NeueFlaeche(9, "30", "C")
                 ' Deletes row 1 twice and then row 0, so B goes first, then C, then A.
                 For Each zeile In {1, 1, 0}
                     Form1.lbxFlaeche.Focus()
                     Form1.lbxFlaeche.SelectedIndex = zeile
                     Mausklick(Form1.lbxFlaeche)
                     Form1.btnDelflaeche.Focus()
                     Form1.btnDelflaeche.PerformClick()
                     If zeile = 1 And flaechen.Length = 2 Then
                         ' After the first deletion C has moved up to index 1 with its type 9, and
                         ' 120 + 30 gives 150 m².
                         Assert.Equal({"A", "C"}, flaechen.Select(Function(fl) fl.bemerkung))
                         Assert.Equal({1, 9}, flaechen.Select(Function(fl) fl.Typ))
                         Assert.Equal("150 m²", Form1.Label2.Text)
                     End If
                 Next
                 Assert.Empty(Form1.lbxFlaeche.Items)
                 ' With no areas left, only the first two tabs remain.
                 Assert.Equal({"TabPage1", "TabPage2"}, Seiten())
             End Sub)
    End Sub

    <Fact>
    Sub Gelaendeneigung_bestimmt_die_Dauerstufe()
        Lauf(Sub()
                 NeuesProjekt("Neigung")
                 NeueFlaeche(9, "1000", "Hof")
                 ' Slope indices 0 and 1 give 10 min, and index 2 gives 5 min.
                 For Each fall In {(0, "10 min"), (1, "10 min"), (2, "5 min")}
                     Form1.cbxGelaendeneigung.SelectedIndex = fall.Item1
                     Assert.EndsWith(fall.Item2, Form1.Label17.Text)
                 Next
             End Sub)
    End Sub

    <Fact>
    Sub Bochum_Seite_zeigt_Rueckhaltung_und_Drossel()
        Lauf(Sub()
                 ' Set before the project and area are created, so both are made with the flag on.
                 bochum = True
                 NeuesProjekt("Bochum")
                 NeueFlaeche(9, "400", "Hof")
                 Assert.Contains("TabPage3", Seiten())
                 ' For 400 m² of type 9 the page shows 6 m³ and 1 l/sec, and the throttle field
                 ' holds 1.
                 Assert.Equal("6 m³", Form1.Label12.Text)
                 Assert.Equal("1 l/sec", Form1.Label13.Text)
                 Assert.Equal("1", Form1.txtQdr.Text)
             End Sub)
    End Sub
End Class
