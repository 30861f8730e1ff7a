''' <summary>
''' Edits one entry of the shared flaechen array. It is a new entry, or the one at chflaeche when
''' the caller has set change. Load fills the type list and the fields from that entry. OK checks
''' the fields, writes type, area, remark and roof flag back, and marks the project as changed.
''' </summary>
Public Class frmFlaeche

    Private Sub frmFlaeche_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Die Flächentypen sind die 26 Einträge von abflussbeiwert, der Index ist der Typ.
        cbxTyp.Items.Clear()
        For Each beiwert In abflussbeiwert
            cbxTyp.Items.Add(beiwert.flaechentyp & " (c = " & beiwert.c.ToString & ")")
        Next

        If change Then
            cbxTyp.SelectedIndex = flaechen(chflaeche).Typ
            txtFlaeche.Text = flaechen(chflaeche).flaeche.ToString
            txtBemerkung.Text = flaechen(chflaeche).bemerkung
            Me.Text = "Fläche ändern"
        Else
            cbxTyp.SelectedIndex = 0
            txtFlaeche.Text = ""
            txtBemerkung.Text = ""
            Me.Text = "Fläche hinzufügen"
        End If

        ' Centers the dialog over Form1. With widths 800 and 400, Left is Form1.Left + 200.
        Me.Left = Form1.Left + ((Form1.Width / 2) - (Me.Width / 2))
        Me.Top = Form1.Top + 20
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Eine leere Bemerkung würde alle Flächen ausblenden (refreshflaeche).
        If txtBemerkung.Text = "" Or txtFlaeche.Text = "" Then
            MsgBox("Fläche und Bemerkung sind Pflichtfelder!")
            Exit Sub
        End If

        Dim index As Integer
        If change Then
            index = chflaeche
        ElseIf flaechen(0).bemerkung = Nothing Then
            ' Das erste, leere Element nimmt die erste Fläche auf.
            index = 0
        Else
            ' Grows the array by one and fills the new last slot: length 2 becomes 3 and index is
            ' 2.
            ReDim Preserve flaechen(flaechen.Length)
            index = flaechen.Length - 1
        End If

        flaechen(index).Typ = cbxTyp.SelectedIndex
        ' CSng reads the text in the current culture, so "100,5" is 100.5 where the comma is the
        ' decimal separator.
        flaechen(index).flaeche = CSng(txtFlaeche.Text)
        flaechen(index).bemerkung = txtBemerkung.Text
        ' The roof flag follows the chosen type, so changing the type can move the area between
        ' the roof and ground sums.
        flaechen(index).dach = abflussbeiwert(cbxTyp.SelectedIndex).dach

        contextchanged = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAbbrechen_Click(sender As Object, e As EventArgs) Handles btnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub txtFlaeche_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFlaeche.KeyPress
        ' Ziffern, Komma (44) und Rücktaste (8).
        Dim Taste As Integer = Asc(e.KeyChar)
        If (Taste >= 48 AndAlso Taste <= 57 OrElse Taste = 8 OrElse Taste = 44) Then

        Else
            e.Handled = True
        End If
    End Sub
End Class
