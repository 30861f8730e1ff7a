' Handles the main form's file menu, the guarded input fields that trigger recalculation, and the
' pipe sizing on the "Leitungen" tab. The contextchanged flag links all menu handlers: Open, New
' and closing offer to save while it is set, every successful save clears it, and the File menu
' enables Save from it. On the sizing tab, selecting areas fills dachflaeche and restflaeche,
' cbxLeitungregendauer_SelectedIndexChanged turns them into abflussmenge, and btnBerechnen_Click
' searches diameters and slopes against that flow. The indexchanger flag distinguishes manual
' combo choices from presets set through cbxBemessung.
Imports System.IO

Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

#Region "Menu"
    ''' <summary>
    ''' The save prompt writes to the current projektfile without asking for a name; answering No
    ''' drops the changes. Cancelling the open dialog leaves the old project loaded.
    ''' </summary>
    Private Sub ÖffnenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Dim antwort As Integer
        If contextchanged Then
            antwort = MsgBox("Projektdaten wurden geändert." + vbNewLine + _
                "Änderungen speichern?", vbYesNo)
            If antwort = vbYes Then
                savefile(projektfile)
                contextchanged = False
                MsgBox("File Save O.K.")
            End If
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            loadfile(OpenFileDialog1.FileName)
            projektfile = OpenFileDialog1.FileName
            TabControl1.SelectedIndex = 0
            ' TabPage2 is added back only when it is missing, so opening several files in a row
            ' never adds it twice.
            If TabControl1.TabPages.Count < 2 Then TabControl1.TabPages.Add(TabPage2)
            refreshflaeche()
            refresh20()
            ' Recomputes the flow labels from the newly loaded areas before the design preset is
            ' applied.
            cbxLeitungregendauer_SelectedIndexChanged(Me, Nothing)
            ' A ComboBox raises SelectedIndexChanged only when the index actually changes, so the
            ' preset for index 0 is applied only if another index was selected before.
            cbxBemessung.SelectedIndex = 0
            ' The loop variable is an Object, so txt.Enabled is resolved at run time. Only TextBox
            ' children of the group box are enabled; other controls are left as they are.
            For Each txt In GroupBox2.Controls
                If TypeOf (txt) Is TextBox Then txt.Enabled = True
            Next
            For Each txt In GroupBox3.Controls
                If TypeOf (txt) Is TextBox Then txt.Enabled = True
            Next
            For Each txt In GroupBox4.Controls
                If TypeOf (txt) Is TextBox Then txt.Enabled = True
            Next

            SpeichernToolStripMenuItem.Enabled = True
            SpeichernunterToolStripMenuItem.Enabled = True
            DruckenToolStripMenuItem.Enabled = True
            ' Cleared last, so a freshly loaded file counts as unchanged after the preceding
            ' refreshes and selection changes have run.
            contextchanged = False
        End If
    End Sub

    ''' <summary>
    ''' Saves to the path remembered from the last open or Save As, without showing a dialog.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripMenuItem.Click
        savefile(projektfile)
        contextchanged = False
        MsgBox("File Save O.K.")
    End Sub

    ''' <summary>
    ''' Refreshes every dependent result after the rain data editor closes. With no project name,
    ''' edits made there do not cause a save prompt later.
    ''' </summary>
    Private Sub EditorRegenspendeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditorRegenspendeToolStripMenuItem.Click
        frmRegenspende.ShowDialog()
        refresh18()
        refresh19()
        refresh20()
        If txtProjektname.Text = "" Then contextchanged = False
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        FormInfo.ShowDialog()
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DruckenToolStripMenuItem.Click
        FormDrucken.ShowDialog()
    End Sub
#End Region

#Region "Tab 2"
    Private Sub cbxJaerigkeit_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxJaerigkeit.SelectedValueChanged
        ' VB treats a Nothing string as equal to "", so this skips recalculation while the
        ' throttle field is empty or exactly "0".
        If txtQdr.Text <> "0" And txtQdr.Text <> Nothing Then refresh20()
    End Sub

    Private Sub cbxKb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        refresh19()
    End Sub

    Private Sub txt19pc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt19pc.KeyPress
        ' Suppresses every key, so this field shows computed values only.
        e.Handled = True
    End Sub

    Private Sub txtLeitungsquerschnitt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8) Then

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cbxKb_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 44 OrElse Taste = 8) Then

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtLeitungsgefaelle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        refresh19()
    End Sub

    Private Sub txtLeitungsgefaelle_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8 OrElse Taste = 44) Then

        Else
            e.Handled = True
        End If
        txtLeitungsgefaelle.Refresh()
    End Sub

    Private Sub txtLeitungsgefaelle_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        refresh19()
    End Sub

    Private Sub txtLeitungsquerschnitt_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        refresh19()
    End Sub

    Private Sub cbxKb_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        refresh19()
    End Sub

    ''' <summary>
    ''' Allows only the digits 0–9 (codes 48–57) and Backspace (8). refresh19 runs here before the
    ''' key is applied and so sees the old text; the KeyUp handler recalculates with the new text.
    ''' </summary>
    Private Sub txtLeitungsquerschnitt_KeyPress_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLeitungsquerschnitt.KeyPress
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8) Then

        Else
            e.Handled = True
        End If
        refresh19()
    End Sub

    Private Sub txtLeitungsquerschnitt_KeyUp_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLeitungsquerschnitt.KeyUp
        refresh19()
    End Sub

    ''' <summary>
    ''' Unlike cbxKb and txtQdr, code 44 (the comma) is rejected here, so the slope can be entered
    ''' only as a whole number.
    ''' </summary>
    Private Sub txtLeitungsgefaelle_KeyPress_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLeitungsgefaelle.KeyPress
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8) Then

        Else
            e.Handled = True
        End If
        refresh19()
    End Sub

    Private Sub txtLeitungsgefaelle_KeyUp_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLeitungsgefaelle.KeyUp
        refresh19()
    End Sub

    Private Sub cbxKb_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxKb.SelectedIndexChanged
        refresh19()
    End Sub

    ''' <summary>
    ''' Also accepts the comma (44) as the decimal separator.
    ''' </summary>
    Private Sub cbxKb_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbxKb.KeyPress
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 44 OrElse Taste = 8) Then

        Else
            e.Handled = True
        End If
        refresh19()
    End Sub

    Private Sub cbxKb_KeyUp_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbxKb.KeyUp
        refresh19()
    End Sub

    ''' <summary>
    ''' A CheckBox has already toggled Checked when Click is raised, so this reads the new state.
    ''' Unchecking disables the throttle input and recomputes the areas; refresh20 runs in both
    ''' cases.
    ''' </summary>
    Private Sub chkDrossel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDrossel.Click
        If chkDrossel.Checked = False Then
            txtQdr.Enabled = False
            refreshflaeche()
        Else
            txtQdr.Enabled = True
        End If
        refresh20()
    End Sub

    ''' <summary>
    ''' Digits, Backspace and the comma are allowed. The KeyUp handler repeats refresh20 once the
    ''' character is actually in the text.
    ''' </summary>
    Private Sub txtQdr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQdr.KeyPress
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8 OrElse Taste = 44) Then

        Else
            e.Handled = True
        End If
        refresh20()
    End Sub

    Private Sub txtQdr_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQdr.KeyUp
        refresh20()
    End Sub

    Private Sub AbflussbeiwerteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AbflussbeiwerteToolStripMenuItem.Click
        frmAbflussbeiwerte.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses the same save prompt as Open, then shows the project dialog whatever the answer was.
    ''' </summary>
    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        Dim antwort As Integer
        If contextchanged Then
            antwort = MsgBox("Projrktdaten wurden geändert." + _
            vbNewLine + "Änderungen speichern?", vbYesNo)
            If antwort = vbYes Then
                savefile(projektfile)
                contextchanged = False
                MsgBox("File Save O.K.")
            End If
        End If
        frmProject.ShowDialog()
    End Sub

    ''' <summary>
    ''' The project name cannot be typed; it is set through the project dialog, which a double-click
    ''' opens.
    ''' </summary>
    Private Sub txtProjektname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtProjektname.KeyPress
        e.Handled = True
    End Sub

    Private Sub txtProjektname_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProjektname.DoubleClick
        NeuToolStripMenuItem.PerformClick()
    End Sub
#End Region

    ''' <summary>
    ''' The dialog is preset with the project name. projektfile changes only when the user confirms,
    ''' so later plain saves go to the new path.
    ''' </summary>
    Private Sub SpeichernunterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernunterToolStripMenuItem.Click
        SaveFileDialog1.FileName = txtProjektname.Text
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            savefile(SaveFileDialog1.FileName)
            projektfile = SaveFileDialog1.FileName
            contextchanged = False
            MsgBox("File Save O.K.")
        End If
    End Sub

    ''' <summary>
    ''' Offers to save but never sets e.Cancel, so the form closes whichever answer is given.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim antwort As Integer
        If contextchanged Then
            antwort = MsgBox("Projektdaten wurden geändert." + vbNewLine + _
                "Änderungen speichern?", vbYesNo)
            If antwort = vbYes Then
                savefile(projektfile)
                contextchanged = False
                MsgBox("File Save O.K.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the File menu opens, so Save is enabled exactly while unsaved changes exist,
    ''' overriding the enabling done in Open.
    ''' </summary>
    Private Sub DateiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DateiToolStripMenuItem.Click
        If contextchanged Then
            SpeichernToolStripMenuItem.Enabled = True
        Else
            SpeichernToolStripMenuItem.Enabled = False
        End If
    End Sub

#Region "Leitungen"
    ''' <summary>
    ''' The list index doubles as the index into flaechen. Each selected area is weighted by the c
    ''' value of its type: a 200 m² roof with c = 0.5 adds 100 m² to dachflaeche.
    ''' </summary>
    Private Sub lbxLeitung_Click(sender As Object, e As EventArgs) Handles lbxLeitung.Click
        dachflaeche = 0
        restflaeche = 0
        lbxQuerschnitte.Items.Clear()
        For I As Integer = 0 To lbxLeitung.Items.Count - 1
            If lbxLeitung.GetSelected(I) = True Then
                If flaechen(I).dach = True Then
                    dachflaeche += flaechen(I).flaeche * abflussbeiwert(flaechen(I).Typ).c
                Else
                    restflaeche += flaechen(I).flaeche * abflussbeiwert(flaechen(I).Typ).c
                End If
            End If
        Next
        lblDach.Text = "Dachfläche= " & dachflaeche.ToString & " m²"
        lblRest.Text = "Grundstücksflächen = " & restflaeche.ToString & " m²"
        ' Recomputes the flows from the new effective areas.
        cbxLeitungregendauer_SelectedIndexChanged(Me, Nothing)

    End Sub

    Private Sub cbxLeitungregendauer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLeitungregendauer.SelectedIndexChanged
        ' Does nothing while progstart is False, so selection changes raised before then do not
        ' read the rain table.
        If progstart Then

            ' The row of niederschlaege is chosen by rain duration and the ta column by the roof
            ' or ground combo; the value is a rain intensity in l/(s·ha).
            lblWasserdach.Text = niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitungdach.SelectedIndex).ToString & " [l/(s*ha)]"
            lblWassergrund.Text = niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitunggrund.SelectedIndex).ToString & " [l/(s*ha)]"
            ' Dividing by 10000 converts m² to hectares: 500 m² at 300 l/(s·ha) gives 500 × 300 /
            ' 10000 = 15 l/s.
            lblSummedach.Text = Math.Round(dachflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitungdach.SelectedIndex) / 10000, 2).ToString & " l/s"
            lblSummegrund.Text = Math.Round(restflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitunggrund.SelectedIndex) / 10000, 2).ToString & " l/s"
            lblSummeabfluss.Text = Math.Round((dachflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitungdach.SelectedIndex) / 10000) + (restflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitunggrund.SelectedIndex) / 10000), 2).ToString & " l/s"
            ' The rounded total is kept in abflussmenge, the flow that btnBerechnen_Click must
            ' exceed.
            abflussmenge = CSng(Math.Round((dachflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitungdach.SelectedIndex) / 10000) + (restflaeche * niederschlaege(cbxLeitungregendauer.SelectedIndex).ta(cbxLeitunggrund.SelectedIndex) / 10000), 2))

            ' Earlier sizing results no longer match the new flow, so they are cleared.
            lbxQuerschnitte.Items.Clear()

            ' indexchanger is set only by a user click on one of the three combos. Clearing
            ' cbxBemessung then removes a preset that no longer matches, and resetting the flag
            ' stops preset-driven changes from clearing it again.
            If indexchanger = True Then
                cbxBemessung.SelectedIndex = -1
                indexchanger = False
            End If
        End If
    End Sub

    Private Sub cbxLeitungdach_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLeitungdach.SelectedIndexChanged
        If progstart Then cbxLeitungregendauer_SelectedIndexChanged(Me, Nothing)
    End Sub

    Private Sub cbxLeitunggrund_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxLeitunggrund.SelectedIndexChanged
        If progstart Then cbxLeitungregendauer_SelectedIndexChanged(Me, Nothing)
    End Sub

    ''' <summary>
    ''' innendurchmesser and rohrquerschnitt are read in parallel by the same index. Each call
    ''' returns the velocity vms and the capacity qls for the given diameter at slope J.
    ''' </summary>
    Private Sub btnBerechnen_Click(sender As Object, e As EventArgs) Handles btnBerechnen.Click
        Dim I, J As Integer
        Dim vms, qls As Single
        Dim text As String
        lbxQuerschnitte.Items.Clear()
        For I = 0 To innendurchmesser.Count - 1
            J = 1
            ' Tries whole slopes J from 1 to 50 per mille for each diameter. The first slope that
            ' is listed below ends the search for that diameter.
            Do
                If rbtHd07.Checked = True Then
                    prandtlcolebrock07(innendurchmesser(I), 0.4, J, vms, qls)
                Else
                    prandtlcolebrock(innendurchmesser(I), 1, J, vms, qls)
                End If
                If qls > abflussmenge Then
                    ' A diameter is listed only at a slope of at least 1000/DN per mille. For DN100
                    ' that is 10 ‰, for DN200 5 ‰. If capacity already exceeds the flow below that
                    ' slope, the search goes on at the minimum slope.
                    If J >= 1000 / rohrquerschnitt(I) Then
                        ' The comparison converts the text boxes to numbers. If the velocity is
                        ' out of range, the search continues at a steeper slope, which raises vms.
                        If vms > txtVmin.Text And vms < txtVmax.Text Then
                            text = "DN" & rohrquerschnitt(I).ToString & " "
                            text = text & "Innendurchmesser=" & innendurchmesser(I).ToString & "mm    "
                            text = text & "Gefälle=" & J.ToString & "‰    "
                            text = text & "qls=" & qls.ToString & "l/s    "
                            text = text & "vms=" & vms.ToString & "m/s"
                            lbxQuerschnitte.Items.Add(text)
                            ' J += 1 below brings J to 51, which ends the loop for this diameter.
                            J = 50 'abbrechen
                        End If
                    Else
                        ' Together with J += 1 below, this jumps to the minimum slope: for DN150,
                        ' 1000/150 ≈ 6.67 rounds up to 7, J becomes 6, then 7.
                        J = Math.Ceiling(1000 / rohrquerschnitt(I)) - 1 'weiter beim Mindestgefälle
                    End If
                End If
                J += 1
            Loop While J <= 50

        Next

    End Sub
    ''' <summary>
    ''' Switching the calculation variant makes the listed results stale.
    ''' </summary>
    Private Sub rbtHd07_Click(sender As Object, e As EventArgs) Handles rbtHd07.Click
        lbxQuerschnitte.Items.Clear()
    End Sub

    Private Sub rbtHd1_Click(sender As Object, e As EventArgs) Handles rbtHd1.Click
        lbxQuerschnitte.Items.Clear()
    End Sub

    Private Sub cbxBemessung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxBemessung.SelectedIndexChanged
        ' sender is resolved at run time. Each assignment can raise that combo's
        ' SelectedIndexChanged and recompute the flows. Preset 0 uses the first duration, presets
        ' 1–4 use regendauerindex, and index -1 matches no case.
        Select Case sender.SelectedIndex
            Case 0
                cbxLeitungregendauer.SelectedIndex = 0
                cbxLeitungdach.SelectedIndex = 3
                cbxLeitunggrund.SelectedIndex = 1
            Case 1
                cbxLeitungregendauer.SelectedIndex = regendauerindex
                cbxLeitungdach.SelectedIndex = 1
                cbxLeitunggrund.SelectedIndex = 1
            Case 2
                cbxLeitungregendauer.SelectedIndex = regendauerindex
                cbxLeitungdach.SelectedIndex = 2
                cbxLeitunggrund.SelectedIndex = 2
            Case 3
                cbxLeitungregendauer.SelectedIndex = regendauerindex
                cbxLeitungdach.SelectedIndex = 3
                cbxLeitunggrund.SelectedIndex = 3
            Case 4
                cbxLeitungregendauer.SelectedIndex = regendauerindex
                cbxLeitungdach.SelectedIndex = 4
                cbxLeitunggrund.SelectedIndex = 4
        End Select
    End Sub

    ''' <summary>
    ''' Click is raised by user interaction, not by SelectedIndex assignments, so it marks only
    ''' manual changes.
    ''' </summary>
    Private Sub cbxLeitungregendauer_Click(sender As Object, e As EventArgs) Handles cbxLeitungregendauer.Click
        indexchanger = True
    End Sub

    Private Sub cbxLeitungdach_Click(sender As Object, e As EventArgs) Handles cbxLeitungdach.Click
        indexchanger = True
    End Sub

    Private Sub cbxLeitunggrund_Click(sender As Object, e As EventArgs) Handles cbxLeitunggrund.Click
        indexchanger = True
    End Sub
#End Region

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose is in Finally, so the base form is disposed even if disposing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
