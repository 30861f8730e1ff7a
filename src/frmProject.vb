''' <summary>
''' A dialog that starts a new project from a name and a file chosen through frmRegenspende's open
''' dialog. Picking a file stores its full path in ModulBasics.rsppfad and shows only the file name.
''' Creating requires both fields and asks before overwriting an existing ".svl" file. makefile then
''' resets Form1 to a blank project, loads the chosen file, saves the result and enables the save
''' and print menus.
''' </summary>
Public Class frmProject


    Private Sub frmProject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtProjectname.Text = ""
        txtRegenspende.Text = ""

        Me.Width = 250
        Me.Height = 170

        ' Centres horizontally on Form1. For example, Form1 at Left 100 with width 800 gives 100 +
        ' 400 - 125 = 375.
        Me.Left = Form1.Left + ((Form1.Width / 2) - (Me.Width / 2)) 'midle of parent
        Me.Top = Form1.Top + 20
    End Sub

    Private Sub btnRegenspende_Click(sender As Object, e As EventArgs) Handles btnRegenspende.Click
        ' Uses the open-file dialog owned by frmRegenspende, not one of this form's own.
        Dim ret As DialogResult = frmRegenspende.OpenFileDialog1.ShowDialog
        If ret = Windows.Forms.DialogResult.OK Then
            ModulBasics.rsppfad = frmRegenspende.OpenFileDialog1.FileName
            txtRegenspende.Text = IO.Path.GetFileName(ModulBasics.rsppfad)
        End If
    End Sub

    Private Sub btnNewproject_Click(sender As Object, e As EventArgs) Handles btnNewproject.Click
        ' If either field is empty, no project is created.
        If txtRegenspende.Text = "" Or txtProjectname.Text = "" Then
            MsgBox("Projektname und Regenspende sind Pflichtfelder!")
            Exit Sub
        End If

        ' The name is a relative path, so this checks the current working directory, which is the
        ' same path savefile later receives.
        If My.Computer.FileSystem.FileExists(txtProjectname.Text & ".svl") Then
            Dim inAnswer As Integer
            inAnswer = MsgBox("Projekt bereits vorhanden." & vbNewLine & "Projekt überschreiben?", MsgBoxStyle.YesNo)
            ' On No, the dialog stays open so the name can be changed.
            If inAnswer = vbYes Then
                makefile()
                Me.Close()
            End If
        Else
            makefile()
            Me.Close()
        End If
    End Sub

    Private Sub btnBreakproject_Click(sender As Object, e As EventArgs) Handles btnBreakproject.Click
        Me.Close()
    End Sub

    Private Sub txtRegenspende_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRegenspende.KeyPress
        ' Discards every keystroke, so this field changes only through the file dialog.
        e.Handled = True
    End Sub


    Private Sub makefile()
        ' Text boxes in groups 2 to 4 are re-enabled and emptied. Group 1 is only emptied, and its
        ' combo boxes are emptied too.
        For Each cntr As Object In Form1.GroupBox2.Controls
            If TypeOf cntr Is TextBox Then
                cntr.Enabled = True
                cntr.Text = ""
            End If
        Next
        For Each cntr As Object In Form1.GroupBox3.Controls
            If TypeOf cntr Is TextBox Then
                cntr.Enabled = True
                cntr.Text = ""
            End If
        Next
        For Each cntr As Object In Form1.GroupBox4.Controls
            If TypeOf cntr Is TextBox Then
                cntr.Enabled = True
                cntr.Text = ""
            End If
        Next
        For Each cntr As Object In Form1.GroupBox1.Controls
            If TypeOf cntr Is TextBox Or TypeOf cntr Is ComboBox Then
                cntr.Text = ""
            End If
        Next

        Form1.cbxGelaendeneigung.SelectedIndex = 0 '- keine - zulässige Beregnung nach DWA-A 118
        Form1.cbxMaxereignis.SelectedIndex = 0
        Form1.cbxJaerigkeit.SelectedIndex = 1 '1a

        If ModulBasics.bochum = True Then
            Form1.chkDrossel.Checked = False
            Form1.txtQdr.Enabled = False
        Else
            Form1.chkDrossel.Checked = True
            Form1.txtQdr.Enabled = True
            Form1.txtQdr.Text = ""
        End If


        Form1.txtProjektname.Text = txtProjectname.Text
        loadregenspende(ModulBasics.rsppfad, True)
        rspfile = ModulBasics.rsppfad

        'Flächen zurücksetzen
        Form1.lbxFlaeche.Items.Clear()
        ' ReDim without Preserve leaves one empty element, not an empty array.
        ReDim ModulBasics.flaechen(0)
        Form1.refreshflaeche()

        Form1.refresh18()
        Form1.refresh19()
        Form1.refresh20()

        ' Saves only after every reset, so the file holds the blank project that projektfile now
        ' names.
        savefile(txtProjectname.Text & ".svl")
        ModulBasics.projektfile = txtProjectname.Text & ".svl"
        Form1.SpeichernToolStripMenuItem.Enabled = True
        Form1.SpeichernunterToolStripMenuItem.Enabled = True
        Form1.DruckenToolStripMenuItem.Enabled = True
        ' Adds TabPage2 back only when fewer than two pages exist, so it is never added twice.
        If Form1.TabControl1.TabPages.Count < 2 Then
            Form1.TabControl1.TabPages.Add(Form1.TabPage2)
        End If
        ' Marks the freshly saved project as unchanged.
        ModulBasics.contextchanged = False
    End Sub

End Class
