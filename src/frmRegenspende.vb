''' <summary>
''' Edits a table of 17 rows by 9 numeric grid columns plus one text field, and saves or loads it
''' through saveregenspende and loadregenspende under the shared path rspfile. The form-level
''' changed flag is raised by every text or cell edit and cleared after a successful save or load.
''' New, Load and closing check that flag to offer saving first, choosing Save As while rspfile is
''' empty. Each of these entry points first commits the grid's pending edit so validation and saving
''' see what was typed. Keystrokes in the active cell editor are filtered to digits, decimal
''' separators and editing keys.
''' </summary>
Public Class frmRegenspende

    ''' <summary>
    ''' Unsaved-edit flag: set by text and cell change events, cleared after saving, loading and at
    ''' the end of form load.
    ''' </summary>
    Dim changed As Boolean = False

    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click

        ' Committing the edit and dropping the current cell pushes a value still being typed into
        ' the cell, so checkentry and the save both see it.
        DataGridView1.EndEdit()
        DataGridView1.CurrentCell = Nothing
        ' checkentry returns True when something is missing, so True aborts before anything is
        ' written.
        If checkentry() Then
            MsgBox("Es müssen alle Felder gefüllt sein !!")
            Exit Sub
        End If
        saveregenspende(rspfile)
        ' contextchanged is raised only after a completed save or load, never on a plain edit.
        contextchanged = True
        changed = False
        MsgBox("File Save O.K.")

    End Sub

    Private Sub LadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LadenToolStripMenuItem.Click


        DataGridView1.EndEdit()
        DataGridView1.CurrentCell = Nothing

        ' Yes routes to Save As when no file path exists yet, otherwise to Save; No drops the
        ' edits because the load below overwrites them.
        If changed Then       'nur wenn was geändert wurde
            Dim answer As Integer
            answer = MsgBox("Regenspende wurde geändert." & vbCrLf & "Änderungen speichern?", MsgBoxStyle.YesNo)
            If answer = vbYes Then
                If rspfile = "" Then           'nur wenn project neu ist
                    SpeichernunterToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                Else
                    SpeichernToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                End If
            End If
        End If

        ' Cancelling the dialog keeps the current data, path and changed flag.
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            loadregenspende(OpenFileDialog1.FileName, True)
            rspfile = OpenFileDialog1.FileName
            contextchanged = True
            changed = False
        End If

    End Sub

    ''' <summary>
    ''' Assigning a WithEvents variable moves the KeyDown handler to the new editing control, so
    ''' each cell editor the grid shows gets filtered.
    ''' </summary>
    Private WithEvents M_EingabeKontroll As Control
    Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
        M_EingabeKontroll = e.Control
    End Sub
    ''' <summary>
    ''' Case order matters: Back (8) and Delete (46) lie below D0 (48), and Decimal (110) and
    ''' Oemcomma (188) lie above D9 (57), so they must be let through before the range cases.
    ''' Example: A (65) is above D9 and outside NumPad0 to NumPad9 (96 to 105), so it is suppressed;
    ''' Space (32) is below D0 and suppressed; D5 (53) matches no case and passes.
    ''' </summary>
    Private Sub eingabekontrolle(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles M_EingabeKontroll.KeyDown
        Select Case e.KeyCode
            Case Keys.Back, Keys.Delete, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End
                Exit Sub
            Case Keys.Decimal
                Exit Sub
            Case Keys.Oemcomma
                Exit Sub
            Case Is < Keys.D0
                e.SuppressKeyPress = True
            Case Is > Keys.D9
                If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
                    Exit Sub
                Else
                    e.SuppressKeyPress = True
                End If
        End Select
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click

        FormDrucken.ShowDialog()

    End Sub

    Private Sub EndeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndeToolStripMenuItem.Click

        Me.Close()

    End Sub

    Private Sub SpeichernunterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernunterToolStripMenuItem.Click

        DataGridView1.EndEdit()
        DataGridView1.CurrentCell = Nothing

        If checkentry() Then
            MsgBox("Es müssen alle Felder gefüllt sein !!")
            Exit Sub
        End If

        ' Cancel leaves rspfile and changed untouched.
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            rspfile = SaveFileDialog1.FileName
            saveregenspende(rspfile)
            contextchanged = True
            changed = False
            MsgBox("File Save O.K.")
        End If

    End Sub

    ''' <summary>
    ''' Returns True if the text field or any cell in columns 1 to 9 of rows 0 to 16 is empty;
    ''' column 0 is not checked.
    ''' </summary>
    Private Function checkentry()

        Dim fehler As Boolean = False

        If txtNsstadt.Text = "" Then fehler = True

        For j As Integer = 0 To 16
            For k As Integer = 1 To 9
                If DataGridView1(k, j).Value = "" Then fehler = True
            Next
        Next

        Return fehler

    End Function

    ''' <summary>
    ''' Runs when the Datei menu is opened, so Save is only offered once a file path exists.
    ''' </summary>
    Private Sub DateiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateiToolStripMenuItem.Click

        If rspfile = "" Then
            SpeichernToolStripMenuItem.Enabled = False
        Else
            SpeichernToolStripMenuItem.Enabled = True
        End If


    End Sub

    Private Sub NeuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuToolStripMenuItem.Click

        DataGridView1.EndEdit()
        DataGridView1.CurrentCell = Nothing

        If changed Then       'nur wenn was geändert wurde
            Dim answer As Integer
            answer = MsgBox("Regenspende wurde geändert." & vbCrLf & "Änderungen speichern?", MsgBoxStyle.YesNo)
            If answer = vbYes Then
                If rspfile = "" Then           'nur wenn project neu ist
                    SpeichernunterToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                Else
                    SpeichernToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                End If
            End If
        End If

        ' These assignments fire TextChanged and CellValueChanged, which set changed as well.
        txtNsstadt.Text = ""
        For j As Integer = 0 To 16
            For k As Integer = 1 To 9
                DataGridView1(k, j).Value = "0"
            Next
        Next

        DataGridView1.EndEdit()

        For j As Integer = 0 To 16
            For k As Integer = 1 To 9
                ' Copies each cell into tmpniederschlag indexed (column, row) via CSng, keeping
                ' the shared array in step with the reset grid.
                If DataGridView1(k, j).Value <> "" Then         'textlinien mit auswerten
                    tmpniederschlag(k, j) = CSng(DataGridView1(k, j).Value)
                End If
            Next
        Next


        ' The reset table counts as unsaved, and clearing rspfile makes the next save go through
        ' Save As.
        changed = True
        rspfile = ""
        txtNsstadt.Focus()

    End Sub

    Private Sub txtNsstadt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNsstadt.TextChanged

        changed = True

    End Sub

    Private Sub frmRegenspende_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        DataGridView1.EndEdit()
        DataGridView1.CurrentCell = Nothing

        If changed Then       'nur wenn was geändert wurde
            Dim answer As Integer
            answer = MsgBox("Regenspende wurde geändert." & vbCrLf & "Änderungen speichern?", MsgBoxStyle.YesNo)
            If answer = vbYes Then
                If rspfile = "" Then           'nur wenn project neu ist
                    SpeichernunterToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                Else
                    SpeichernToolStripMenuItem_Click(Me, Nothing)                 'aufruf speichern als rsp-file
                End If
                ' After a Yes the close is cancelled, so the user has to close again; changed is
                ' then False when the save succeeded, and no prompt appears.
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fires only for committed values, which is why the save paths call EndEdit first.
    ''' </summary>
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

        changed = True

    End Sub

    Private Sub frmRegenspende_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        changed = False

        If rspfile = "" Then
            txtNsstadt.Text = ""
            For j As Integer = 0 To 16
                For k As Integer = 1 To 9
                    DataGridView1(k, j).Value = "0"
                Next
            Next
            DataGridView1.EndEdit()
        Else
            'daten werden in DataDridview geladen, wenn das ok ist
        End If

        ' Second reset needed because filling the grid and text above fires the change handlers,
        ' which set changed back to True.
        changed = False

        'dialog zentireren zu form1
        Me.Left = Form1.Left + (Form1.Width / 2) - (Me.Width / 2)
        Me.Top = Form1.Top + 20


    End Sub

End Class
