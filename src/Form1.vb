' Runs a rainwater retention calculation for a list of areas. On load it fills the runoff
' coefficient list and rainfall table, saves and reloads a default rainfall file, then resets the
' controls and hides the result tabs. Each change to the areas or the main selectors runs
' refreshflaeche. That routine sums total, effective and sealed area into shared module values and
' picks a rain-duration index. It then calls refresh18, refresh19 and refresh20, which rebuild
' their result texts from those values, and refresh20 also redraws the volume curve into the
' PictureBox bitmap. A single handler sets contextchanged on edits to the tabs' text boxes, check
' boxes and combo boxes.
Imports System.Drawing.Drawing2D


Partial Public Class Form1
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here: the PictureBox bitmap is created before the combo box indices are set,
    ''' because setting them can raise SelectedIndexChanged and reach refreshflaeche and refresh20,
    ''' which draw into that bitmap.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'prüfen ob informationen zu bodenfrei bochum im programmordner liegen

        If System.IO.File.Exists("bochum.key") Then
            ' The relative path is resolved against the current working directory. The flag later
            ' decides whether the throttle checkbox is shown and whether TabPage3 is added back.
            bochum = True

        Else
            bochum = False
        End If

        'set events to tabcontrol
        For Each page As TabPage In TabControl1.Controls
            ' Only direct children of each page, plus one level inside a GroupBox, get the
            ' handler. A CheckBox inside a GroupBox, or any control nested deeper, does not mark
            ' the project as changed.
            For Each ctrl As Control In page.Controls
                If TypeOf (ctrl) Is TextBox Then
                    AddHandler DirectCast(ctrl, TextBox).TextChanged, AddressOf TextBox_Changed
                End If
                If TypeOf (ctrl) Is CheckBox Then
                    AddHandler DirectCast(ctrl, CheckBox).Click, AddressOf TextBox_Changed
                End If
                If TypeOf (ctrl) Is ComboBox Then
                    AddHandler DirectCast(ctrl, ComboBox).TextChanged, AddressOf TextBox_Changed
                End If
                If TypeOf (ctrl) Is GroupBox Then
                    For Each ctr As Object In ctrl.Controls
                        If TypeOf ctr Is TextBox Then
                            AddHandler DirectCast(ctr, TextBox).TextChanged, AddressOf TextBox_Changed
                        End If
                        If TypeOf ctr Is ComboBox Then
                            AddHandler DirectCast(ctr, ComboBox).TextChanged, AddressOf TextBox_Changed
                        End If
                    Next
                End If
            Next
        Next


        'Abflussbeiwerte einlesen
        fillbeiwert()
        Dim tmpstr As String = ""
        ' A heading line is added whenever flaechenart differs from the previous entry. The list
        ' therefore has to be grouped by flaechenart, or a heading appears again. For example,
        ' types A, A, B give "A", two indented rows, then "B".
        For Each strabfluss In abflussbeiwert
            If tmpstr <> strabfluss.flaechenart Then
                tmpstr = strabfluss.flaechenart
                frmAbflussbeiwerte.lbxAbflussbeiwert.Items.Add(tmpstr)
            End If
            Dim tmpstr2 As String = "   " & strabfluss.flaechentyp
            ' Padding to 70 characters lines the coefficient values up in one column. A type text
            ' longer than 66 characters pushes its value further right.
            While tmpstr2.Length < 70
                tmpstr2 &= " "
            End While
            tmpstr2 &= strabfluss.c.ToString
            frmAbflussbeiwerte.lbxAbflussbeiwert.Items.Add(tmpstr2)
        Next

        'Regenspendeneinträge hinzufügen Tabelle aufbauen      
        frmRegenspende.DataGridView1.Rows.Clear()
        ' Each row starts with only its duration in column 0. The rainfall values in columns 1 to
        ' 9 are read back below.
        For i = 0 To dmin.Length - 1
            frmRegenspende.DataGridView1.Rows.Add(dmin(i))
        Next

        'init Niederschlagsdaten
        fillniederschlagsdaten()
        'füllen mit ausgesuchter Niederschlagsdatentabelle slet damit dann init gespeichert wird
        For x = 0 To 16
            For y = 1 To 9
                ' The loop bounds assume 17 durations, which matches the 17 points that refresh20
                ' computes and plots.
                tmpniederschlag(y, x) = frmRegenspende.DataGridView1.Item(y, x).Value
            Next
        Next

        'init im verzeichnis abspeichern
        frmRegenspende.txtNsstadt.Text = "Bochum2015"

        ' Writing the file and then loading the same file makes the startup state come through the
        ' normal load path.
        saveregenspende("Bochum2015.rsp")
        'eigentliches intitalisiertes laden
        loadregenspende("Bochum2015.rsp", True)

        'Controls zurücksetzen/Initialisieren
        StatusStrip1.Items(1).Text = "Regenspende: n/a"

        'picturebox1 reset
        PictureBox1.Image = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        ' This bitmap is the only drawing surface for refresh20. Invalidate is needed because
        ' drawing into an Image does not repaint the box.
        Using g As Graphics = Graphics.FromImage(PictureBox1.Image)
            g.Clear(Color.White)
        End Using
        PictureBox1.Invalidate()


        ' Assigning Text raises the TextChanged handlers wired above, which sets contextchanged.
        ' That is why the flag is cleared again at the end of the load.
        txtLeitungsgefaelle.Text = ""
        txtLeitungsquerschnitt.Text = ""

        cbxKb.Text = ""
        ' refresh20 uses this index directly as the ta column of the rainfall rows.
        cbxJaerigkeit.SelectedIndex = 1
        chkDrossel.Checked = False
        txtQdr.Enabled = False
        ' When this changes the index, cbxGelaendeneigung_SelectedIndexChanged runs refreshflaeche
        ' and through it all three result routines.
        cbxGelaendeneigung.SelectedIndex = 0
        ' When the index changes, refresh18 runs through cbxMaxereignis_SelectedIndexChanged.
        cbxMaxereignis.SelectedIndex = 0


        StatusStrip1.Items(0).Text = "Projekt: N/A"

        'richtig intializieren
        For Each obj In GroupBox2.Controls
            ' Only TextBox controls that are direct children of the group are disabled.
            If TypeOf obj Is TextBox Then
                obj.Enabled = False
            End If
        Next

        For Each obj In GroupBox3.Controls
            If TypeOf obj Is TextBox Then
                obj.Enabled = False
            End If
        Next

        For Each obj In GroupBox4.Controls
            If TypeOf obj Is TextBox Then
                obj.Enabled = False
            End If
        Next
        SpeichernToolStripMenuItem.Enabled = False
        SpeichernunterToolStripMenuItem.Enabled = False
        DruckenToolStripMenuItem.Enabled = False

        '####################
        If bochum = False Then ' falls infos nicht vorhanden sind
            ' Because the box is then checked, refreshflaeche no longer overwrites txtQdr with the
            ' computed throttle, so the user's value is kept.
            chkDrossel.Checked = True 'drossel für optionales Feld erzwunden
            chkDrossel.Visible = False ' ausblenden der checkbox
            txtQdr.Enabled = True
        End If
        '##########
        'zwischentabs abschalten
        TabControl1.TabPages.Remove(TabPage7)
        TabControl1.TabPages.Remove(TabPage6)
        TabControl1.TabPages.Remove(TabPage5)
        TabControl1.TabPages.Remove(TabPage4)
        TabControl1.TabPages.Remove(TabPage3)
        TabControl1.TabPages.Remove(TabPage2)


        'dmin combobox befüllen
        For i As Integer = 0 To dmin.Count - 1
            cbxLeitungregendauer.Items.Add(dmin(i).ToString)
        Next
        cbxLeitungregendauer.SelectedIndex = 0
        'tabelle 1 combobox
        For i As Integer = 0 To ta.Count - 1
            cbxLeitungdach.Items.Add(ta(i).ToString + " jährig")
        Next

        cbxLeitungdach.SelectedIndex = 3

        For i As Integer = 0 To ta.Count - 1
            cbxLeitunggrund.Items.Add(ta(i).ToString + " jährig")
        Next
        cbxLeitunggrund.SelectedIndex = 1

        ' ReDim takes an upper bound, so the array gets rohrquerschnitt.Count + 1 slots.
        ReDim leitungsleistung(rohrquerschnitt.Count)  'leitungsleistung ints durch rgenannte durchmesser int bestimmen

        progstart = True
        ' The handler is called directly with e = Nothing, after progstart is set.
        cbxLeitungregendauer_SelectedIndexChanged(Me, Nothing)


        'init einstellung
        cbxBemessung.SelectedIndex = 0

        ' The defaults use a comma decimal separator, as German number formatting expects.
        txtVmax.Text = "2,5"
        txtVmin.Text = "0,7"

        rbtHd07.Checked = True

        ' Cleared last so that the assignments made during startup do not count as user edits.
        contextchanged = False
        rspfile = ""
    End Sub
    ''' <summary>
    ''' Relaxed delegate conversion lets this parameterless sub handle both TextChanged and Click.
    ''' </summary>
    Private Sub TextBox_Changed()
        contextchanged = True
    End Sub

    Private Sub btnAddflaeche_Click(sender As Object, e As EventArgs) Handles btnAddflaeche.Click
        ' The modal dialog works on the shared flaechen array. After it closes, the lists and all
        ' results are rebuilt from that array.
        frmFlaeche.ShowDialog()
        refreshflaeche()
        refresh20()


    End Sub

    ' Mono raises TabPage.Enter on every focus move inside the page, not only when the page is
    ' entered, and the refresh would clear the row that Ändern or Löschen is about to use. Leave
    ' comes only when focus leaves the page, so the page refreshes once per entry.
    Private flaechenseite As Boolean

    Private Sub TabPage2_Enter(sender As Object, e As EventArgs) Handles TabPage2.Enter
        If flaechenseite Then Exit Sub
        flaechenseite = True
        If lbxFlaeche.SelectedIndex = -1 Then
            btnChangeflaeche.Enabled = False
            btnDelflaeche.Enabled = False
        End If

        refreshflaeche()
    End Sub

    Private Sub TabPage2_Leave(sender As Object, e As EventArgs) Handles TabPage2.Leave
        flaechenseite = False
    End Sub

    Private Sub lbxFlaeche_Click(sender As Object, e As EventArgs) Handles lbxFlaeche.Click
        If lbxFlaeche.SelectedIndex <> -1 Then
            btnChangeflaeche.Enabled = True
            btnDelflaeche.Enabled = True
        End If
    End Sub

    Private Sub btnChangeflaeche_Click(sender As Object, e As EventArgs) Handles btnChangeflaeche.Click
        ' change and chflaeche are set only while the dialog is open, so a later add through
        ' btnAddflaeche sees change = False.
        change = True
        chflaeche = lbxFlaeche.SelectedIndex
        frmFlaeche.ShowDialog()
        change = False
        refreshflaeche()

    End Sub
    ''' <summary>
    ''' Rebuilds both area lists and recomputes total, effective, mean-effective and sealed area and
    ''' the sealing percentage. From these it derives the default storage volume, the throttle flow
    ''' and the duration index, then refreshes every result. Callers rely on it for all of these
    ''' shared values.
    ''' </summary>
    Sub refreshflaeche()
        lbxFlaeche.Items.Clear()
        lbxLeitung.Items.Clear()
        lblDach.Text = "Dachfläche= 0 m²"
        lblRest.Text = "Grundstücksflächen = 0 m²"

        wirkflaeche = 0
        wirkflaechemid = 0
        flaechensumme = 0
        siegelfläche = 0
        ' A single entry with no bemerkung, which is what deleting the last area leaves, counts as
        ' no areas.
        If flaechen.Length > 0 And flaechen(0).bemerkung <> Nothing Then
            Dim tmpstr As String
            For Each flaeche In flaechen
                'Listbox füllen
                tmpstr = flaeche.bemerkung

                ' The fixed columns 20, 29, 58 and 90 align the fields. A field that already
                ' passes its column gets no padding, and the later fields shift right.
                While tmpstr.Length < 20
                    tmpstr &= " "
                End While
                tmpstr &= flaeche.flaeche.ToString & " m²"

                While tmpstr.Length < 29
                    tmpstr &= " "
                End While
                ' c drives the effective area, and cm is summed into wirkflaechemid, which
                ' refresh20 uses.
                tmpstr &= "Abflussbeiwert = " + abflussbeiwert(flaeche.Typ).c.ToString & " | " & abflussbeiwert(flaeche.Typ).cm.ToString

                While tmpstr.Length < 58
                    tmpstr &= " "
                End While

                tmpstr &= "wirksame Fläche = " + (flaeche.flaeche * abflussbeiwert(flaeche.Typ).c).ToString & " m²"

                ' Any type with a nonzero c counts its full area as sealed. Example: 100 m² with c
                ' 0.9 plus 50 m² with c 0 gives a sealed area of 100, a total of 150 and 66.7 %.
                If abflussbeiwert(flaeche.Typ).c <> 0 Then
                    siegelfläche += flaeche.flaeche
                End If

                While tmpstr.Length < 90
                    tmpstr &= " "
                End While
                If flaeche.dach Then
                    tmpstr &= "X"
                End If

                wirkflaeche += (flaeche.flaeche * abflussbeiwert(flaeche.Typ).c)
                wirkflaechemid += flaeche.flaeche * abflussbeiwert(flaeche.Typ).cm
                flaechensumme += flaeche.flaeche

                lbxFlaeche.Items.Add(tmpstr)
                lbxLeitung.Items.Add(tmpstr) 'lbxflaeche2
            Next
        End If
        btnChangeflaeche.Enabled = False
        btnDelflaeche.Enabled = False
        versiegelungsgrad = siegelfläche / flaechensumme * 100

        Dim roundversi As String = Math.Round(versiegelungsgrad, 1)
        Dim roundflaechmg As String = Math.Round(flaechensumme, 2)
        Dim roundwirk As String = Math.Round(wirkflaeche, 2)
        Dim roundwirkm As String = Math.Round(wirkflaechemid, 2)
        Dim roundsiegel As String = Math.Round(siegelfläche, 2)

        Label2.Text = roundflaechmg & " m²"
        Label4.Text = roundwirk & " m²"
        Label60.Text = roundwirkm & " m²"
        Label15.Text = roundversi & " %"
        Label44.Text = roundsiegel & " m²"

        ' 15 litres per m² of effective area, converted to m³. For example, 200 m² gives 3 m³. The
        ' throttle is 0.5 l/s per 200 m², so 400 m² gives 1 l/s.
        rrhvolume = wirkflaeche * 15 / 1000
        drossel = (wirkflaeche / 200 * 0.5)

        ' Slope index 0 picks row 2 up to 50 % sealing and row 1 above that. Slope index 1 always
        ' picks row 1, and slope index 2 picks row 1 up to 50 %. Every other case picks row 0.
        ' Example: 66.7 % sealing on slope 0 gives row 1.
        If cbxGelaendeneigung.SelectedIndex = 0 And versiegelungsgrad <= 50 Then
            regendauerindex = 2
        ElseIf cbxGelaendeneigung.SelectedIndex = 0 And versiegelungsgrad > 50 Then
            regendauerindex = 1
        ElseIf cbxGelaendeneigung.SelectedIndex = 1 Then '> 2% 10 druchlauf
            regendauerindex = 1
        ElseIf cbxGelaendeneigung.SelectedIndex = 2 And versiegelungsgrad <= 50 Then
            regendauerindex = 1 '10min druchlauf
        Else
            regendauerindex = 0 ' 5min durchlauf
        End If
        Label17.Text = "Bemessungsregen für Formel 18: " & niederschlaege(regendauerindex).dmin.ToString & " min"
        Dim rounddrossel As String = Math.Round(drossel, 2)
        Dim roundrrh As String = Math.Round(rrhvolume, 2)

        Label13.Text = rounddrossel & " l/sec"
        Label12.Text = roundrrh & " m³"
        ' When the box is unchecked, the computed throttle replaces the field, which also raises
        ' TextChanged. When it is checked, the user's value is kept for refresh20.
        If chkDrossel.Checked = False Then
            txtQdr.Text = rounddrossel
        Else
            txtQdr.Enabled = True
        End If

        ' These routines read regendauerindex, siegelfläche, wirkflaechemid and txtQdr as set just
        ' above, so they must run after them.
        refresh18()
        refresh19()
        refresh20()

        ' Pages are added back only while fewer than four are shown, so repeated refreshes do not
        ' add them again. TabPage2 stays visible even after the last area is removed.
        If lbxFlaeche.Items.Count > 0 And TabControl1.TabPages.Count < 4 Then
            If TabControl1.TabPages.Contains(TabPage2) Then

            Else
                TabControl1.TabPages.Add(TabPage2) 'anzeigen des Formeleintrages TabPAge2
            End If
            If bochum = True Then
                TabControl1.TabPages.Add(TabPage3)
            End If
            TabControl1.TabPages.Add(TabPage4)
            TabControl1.TabPages.Add(TabPage5)
            TabControl1.TabPages.Add(TabPage6)
            TabControl1.TabPages.Add(TabPage7)

        ElseIf lbxFlaeche.Items.Count < 1 Then
            TabControl1.TabPages.Remove(TabPage7)
            TabControl1.TabPages.Remove(TabPage6)
            TabControl1.TabPages.Remove(TabPage5)
            TabControl1.TabPages.Remove(TabPage4)
            TabControl1.TabPages.Remove(TabPage3)

        End If

    End Sub

    Private Sub btnDelflaeche_Click(sender As Object, e As EventArgs) Handles btnDelflaeche.Click


        ' The list box is filled in array order, so SelectedIndex is also the array index. Keeping
        ' one blank slot lets refreshflaeche recognise the empty state.
        If flaechen.Length = 1 Then

            ReDim flaechen(0)

        ElseIf flaechen.Length - 1 = lbxFlaeche.SelectedIndex Then

            ReDim Preserve flaechen(flaechen.Length - 2)

        Else

            ' Each later entry is copied one slot down, field by field, and the array is then cut
            ' by one. Example: with 4 areas, deleting index 1 copies slots 2 and 3 into slots 1
            ' and 2 and leaves 3 entries.
            For i = lbxFlaeche.SelectedIndex + 1 To flaechen.Length - 1

                flaechen(i - 1).bemerkung = flaechen(i).bemerkung
                flaechen(i - 1).flaeche = flaechen(i).flaeche
                flaechen(i - 1).Typ = flaechen(i).Typ
                flaechen(i - 1).dach = flaechen(i).dach

            Next
            ReDim Preserve flaechen(flaechen.Length - 2)
        End If
        refreshflaeche()
        refresh20()

    End Sub

    Private Sub cbxGelaendeneigung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxGelaendeneigung.SelectedIndexChanged
        ' The duration index depends on the slope, so every result is recomputed.
        refreshflaeche()
    End Sub

    Private Sub txtGleichung18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGleichung18.KeyPress
        ' Suppressing each typed character keeps the generated text from being edited by keyboard.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Writes the explanation text and ergebnis18. cbxMaxereignis index 0 to 2 selects ta column 6
    ''' to 8 of the chosen duration row, and column 1 serves as the base rain.
    ''' </summary>
    Sub refresh18()
        Dim tmpstr As String = "Aufgrund des Versiegelungsgrades und der mittleren Geländeneigung ist eine Dauerstufe von " & niederschlaege(regendauerindex).dmin.ToString & " Minuten anzusetzen." & vbNewLine
        Dim tmpstr2 As String = "Aus der Niederschlagsdatentabelle der Stadt Bochum ergibt sich bei genannter Dauerstufe für das zweijahrige Regenereignis eine Regenspende von " & niederschlaege(regendauerindex).ta(1).ToString & " l/s pro HA."
        Dim tmpstr3 As String = ""
        Select Case cbxMaxereignis.SelectedIndex
            Case 0
                tmpstr3 = "Für das 30-Jährige Regenereignis erigbt sich bei genannter Dauerstufe aus der Niederschlagsdatentabelle der Stadt Bochum eine Regenspende von " & niederschlaege(regendauerindex).ta(6 + cbxMaxereignis.SelectedIndex).ToString & " l/s pro HA."
            Case 1
                tmpstr3 = "Für das 50-Jährige Regenereignis erigbt sich bei genannter Dauerstufe aus der Niederschlagsdatentabelle der Stadt Bochum eine Regenspende von " & niederschlaege(regendauerindex).ta(6 + cbxMaxereignis.SelectedIndex).ToString & " l/s pro HA."
            Case 2
                tmpstr3 = "Für das 100-Jährige Regenereignis erigbt sich bei genannter Dauerstufe aus der Niederschlagsdatentabelle der Stadt Bochum eine Regenspende von " & niederschlaege(regendauerindex).ta(6 + cbxMaxereignis.SelectedIndex).ToString & " l/s pro HA."
        End Select
        txtGleichung18.Text = tmpstr + vbNewLine & tmpstr2 + vbNewLine & tmpstr3
        'ergebnis vorberechnen
        Dim tmphq As Single
        ' tmphq sums c times area times the column 1 intensity over every area, using the same
        ' duration row.
        For Each rflaeche In flaechen
            tmphq += abflussbeiwert(rflaeche.Typ).c * rflaeche.flaeche * niederschlaege(regendauerindex).ta(1)
        Next

        ' The intensity in l/(s·ha) times m² is divided by 10^4 to give l/s, then multiplied by
        ' dmin times 60 seconds and divided by 1000 to give m³. Example: 300×100 − 13500 = 16500,
        ' and with 10 min that is 16500×600/10^7 = 0.99 m³.
        ergebnis18 = (niederschlaege(regendauerindex).ta(6 + cbxMaxereignis.SelectedIndex) * siegelfläche - tmphq) * (niederschlaege(regendauerindex).dmin * 60 / 10000000)

        Dim tmpstr4 As String = "Nach obigen Grundlagen ergibt sich bei den eingegebenen Flächen nach Gleichung 20 eine zurückzuhaltende Regenwassermenge von " & Math.Round(ergebnis18, 2).ToString & " m³."
        txtErgebnis18.Text = tmpstr4

    End Sub

    Private Sub cbxMaxereignis_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxMaxereignis.SelectedIndexChanged
        refresh18()

    End Sub

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub txtErgebnis18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtErgebnis18.KeyPress
        e.Handled = True
    End Sub

    Private Sub txt18info_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt18info.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Computes the pipe's capacity and the storage needed for three short design rains, keeping
    ''' the largest as vrmax.
    ''' </summary>
    Sub refresh19()

        ' All three inputs are required as numbers. Otherwise the numerics become 0, since Nothing
        ' is 0 for value types.
        If IsNumeric(txtLeitungsquerschnitt.Text) And IsNumeric(txtLeitungsgefaelle.Text) And IsNumeric(cbxKb.Text) Then
            querschnitt = CInt(txtLeitungsquerschnitt.Text)
            gefaelle = CSng(txtLeitungsgefaelle.Text)
            kb = CSng(cbxKb.Text)
        Else
            querschnitt = Nothing
            gefaelle = Nothing
            kb = Nothing
        End If

        Dim PCleistung, Pcgeschwindigkeit As Single

        ' The flow and velocity are returned through the last two arguments and are then used
        ' below.
        prandtlcolebrock(querschnitt, kb, gefaelle, Pcgeschwindigkeit, PCleistung)
        'Umrechnungsfaktor Hektar : 1ha = 10000m²
        'Umrechnung von l/sec in m³/min
        Dim tmpstr As String = "Der Abfluss der Grundstücksanschlussleitung beträgt nach Prandtl-Colebrock " & PCleistung.ToString & " l/s bei einer Fließgeschwindigkeit von " & Pcgeschwindigkeit.ToString & " m/s." & vbNewLine
        ' Sealed area times intensity divided by 10^4 gives the inflow in l/s. The pipe capacity
        ' is subtracted, and the surplus times 300 s divided by 1000 gives m³. Example:
        ' 250×400/10^4 = 10 l/s, minus 6 gives 4, and ×0.3 that is 1.2 m³. A negative result means
        ' the pipe carries everything, so it is set to 0.
        Dim vr30 As Single = (niederschlaege(0).ta(6) * siegelfläche / 10000 - PCleistung) * 300 / 1000
        If vr30 < 0 Then
            vr30 = 0
        End If
        vrmax = vr30
        ' Rows 1 and 2 with 600 s and 900 s match the labels r(10,30) and r(15,30), whatever the
        ' variable names suggest.
        Dim vr50 As Single = (niederschlaege(1).ta(6) * siegelfläche / 10000 - PCleistung) * 600 / 1000
        If vr50 < 0 Then
            vr50 = 0
        End If
        If vr50 > vrmax Then vrmax = vr50

        Dim vr100 As Single = (niederschlaege(2).ta(6) * siegelfläche / 10000 - PCleistung) * 900 / 1000
        If vr100 < 0 Then
            vr100 = 0
        End If
        If vr100 > vrmax Then vrmax = vr100

        tmpstr &= vbNewLine & "Das Rückhaltevolumen für r(5,30) beträgt " & Math.Round(vr30, 1).ToString & " m³"
        tmpstr &= vbNewLine & "Das Rückhaltevolumen für r(10,30) beträgt " & Math.Round(vr50, 1).ToString & " m³"
        tmpstr &= vbNewLine & "Das Rückhaltevolumen für r(15,30) beträgt " & Math.Round(vr100, 1).ToString & " m³"

        txt19pc.Text = tmpstr

        Label45.Text = "Das zu wählende Rückhaltevolumen nach Gleichung 21 beträgt " & Math.Round(vrmax, 1).ToString & " m³."


    End Sub

    Private Sub PrandtlColebrockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrandtlColebrockToolStripMenuItem.Click

        frmPrandtl_Colebrock.ShowDialog()

    End Sub

    ''' <summary>
    ''' For each of the 17 durations, the retention volume is the mean-effective inflow minus the
    ''' throttle flow, taken over dmin with a factor of 1.15. The largest volume is listed, marked
    ''' and plotted.
    ''' </summary>
    Sub refresh20()


        Dim tmpvr(16) As Single
        Dim tmpqdr As Single
        ' An empty or non-numeric throttle field counts as 0 l/s.
        If IsNumeric(txtQdr.Text) Then
            tmpqdr = CSng(txtQdr.Text)
        Else
            tmpqdr = 0
        End If

        lbxGleichung20.Items.Clear()

        Dim tminvolume, tmaxvolume As Integer

        For i As Integer = 0 To 16

            ' Inflow wirkflaechemid×r/10^4 in l/s, minus the throttle in l/s, times dmin×60
            ' seconds×1.15, divided by 1000, gives m³. Example: 500 m² at 100 gives 5 l/s, and
            ' with 1 l/s throttle over 10 min that is 4×10×1.15×0.06 = 2.76 m³.
            tmpvr(i) = wirkflaechemid * niederschlaege(i).ta(cbxJaerigkeit.SelectedIndex) / 10000 * niederschlaege(i).dmin * 1.15 * (60 / 1000) - niederschlaege(i).dmin * 1.15 * tmpqdr * (60 / 1000)
            ' The list shows the value before clamping, so negative volumes appear there but are
            ' plotted and compared as 0.
            lbxGleichung20.Items.Add("VRR für t = " & niederschlaege(i).dmin.ToString & " min = " & Math.Round(tmpvr(i), 1).ToString & " m³")
            If tmpvr(i) < 0 Then
                tmpvr(i) = 0
            End If

            ' Strict > keeps the earliest duration when maxima tie.
            If tmpvr(i) > tmpvr(tmaxvolume) Then tmaxvolume = i

            If tmpvr(i) < tmpvr(tminvolume) Then tminvolume = i

        Next


        ' List rows are added in loop order, so the row index equals the duration index.
        lbxGleichung20.SelectedIndex = tmaxvolume

        'maßstab in abhängikgkeit zu tmpvr und 
        Dim tmpmstb1, skala As Single
        ' tmpmstb1 is pixels per m³ and skala is m³ per tick. In every branch their product is 20,
        ' which is one tick spacing, so ten ticks span 200 px. Example: a maximum of 37 m³ uses 4
        ' px/m³ and reaches 148 px. When the maximum is 0, no branch applies, the curve lies on
        ' the axis and the labels read 0.
        If tmpvr(tmaxvolume) > 0 And tmpvr(tmaxvolume) < 1 Then
            tmpmstb1 = 200
            skala = 0.1
        ElseIf tmpvr(tmaxvolume) >= 1 And tmpvr(tmaxvolume) < 5 Then
            tmpmstb1 = 40
            skala = 0.5
        ElseIf tmpvr(tmaxvolume) >= 5 And tmpvr(tmaxvolume) < 10 Then
            tmpmstb1 = 20
            skala = 1
        ElseIf tmpvr(tmaxvolume) >= 10 And tmpvr(tmaxvolume) < 50 Then
            tmpmstb1 = 4
            skala = 5
        ElseIf tmpvr(tmaxvolume) >= 50 And tmpvr(tmaxvolume) < 100 Then
            tmpmstb1 = 2
            skala = 10
        ElseIf tmpvr(tmaxvolume) >= 100 And tmpvr(tmaxvolume) < 200 Then
            tmpmstb1 = 1
            skala = 20
        ElseIf tmpvr(tmaxvolume) >= 200 And tmpvr(tmaxvolume) < 500 Then
            tmpmstb1 = 0.4
            skala = 50
        ElseIf tmpvr(tmaxvolume) >= 500 Then
            ' A step of 50 m³ per 500 m³ of the maximum keeps the curve within the ten ticks.
            skala = 50 * Math.Ceiling(tmpvr(tmaxvolume) / 500)
            tmpmstb1 = 20 / skala

        End If

        Using g As Graphics = Graphics.FromImage(PictureBox1.Image)
            Using br As SolidBrush = New SolidBrush(Color.FromArgb(180, Color.CornflowerBlue))
                Dim matrix1 As New Matrix
                Dim font As Font = New Font("Arial", 8, FontStyle.Regular)
                Dim x1 As Integer
                Dim x2 As Integer
                g.SmoothingMode = SmoothingMode.HighQuality
                g.Clear(Color.White)


                ' The vertical axis sits at x = 40 with its baseline at y = 230. Points follow
                ' every 20 px from x = 60.
                g.DrawLine(Pens.Black, 40, 5, 40, 230 + 10)
                g.DrawLine(Pens.Black, 35, 10, 40, 5)
                g.DrawLine(Pens.Black, 45, 10, 40, 5)

                For i = 1 To 10
                    g.DrawLine(Pens.Black, 35, 230 - (i * 20), 45, 230 - (i * 20))
                    g.DrawString(Math.Round(skala * i, 1).ToString, font, Brushes.Black, New Point(10, 223 - (i * 20)))
                Next
                g.DrawLine(Pens.Black, 30, 230, 400, 230)
                g.DrawLine(Pens.Black, 390, 225, 400, 230)
                g.DrawLine(Pens.Black, 390, 235, 400, 230)

                For i = 0 To 16
                    g.DrawLine(Pens.Black, 60 + i * 20, 225, 60 + i * 20, 235)
                    If i = 0 Then
                        x2 = Math.Round(tmpvr(0) * tmpmstb1, 0)
                        ' The first segment starts at the origin. For i = 0, x2 holds a height in
                        ' pixels, not a y coordinate.
                        g.DrawLine(Pens.Black, 40, 230, 60, 230 - (x2))
                    Else
                        x1 = 230 - (Math.Round(tmpvr(i - 1) * tmpmstb1, 0))
                        x2 = 230 - (Math.Round(tmpvr(i) * tmpmstb1, 0))
                        g.DrawLine(Pens.Black, 60 + (i - 1) * 20, x1, 60 + i * 20, x2)
                    End If
                    If i = tmaxvolume Then g.DrawLine(Pens.Red, 60 + i * 20, 20, 60 + i * 20, 230)
                Next

                g.DrawString("t/min", font, Brushes.Black, New Point(0, 223))
                ' The rotation lets the axis title and the duration labels be drawn vertically.
                ' Their negative coordinates are in the rotated frame.
                matrix1.RotateAt(-90, New PointF(font.Height / 2, 50))
                g.Transform = matrix1
                g.DrawString("v/m³", font, Brushes.Black, New Point(-207, 77))
                For i = 0 To 16
                    g.DrawString(niederschlaege(i).dmin.ToString, font, Brushes.Black, New Point(-207, 100 + i * 20))
                Next
                font.Dispose()
                matrix1.Dispose()
            End Using
        End Using






        PictureBox1.Invalidate()

        ' The label repeats txtQdr as typed, even when the calculation treated a non-numeric value
        ' as 0.
        Label46.Text = "Bei einer angesetzten Jährlichkeit von T = " & Me.cbxJaerigkeit.Text & " und einem Drosselabfluss von QDR = " & txtQdr.Text & " l/s"
        Label47.Text = "ergibt sich nach Gleichung 22 ein zurückzuhaltendes Volumen von " & Math.Round(tmpvr(tmaxvolume), 1).ToString & " m³."

    End Sub
End Class
