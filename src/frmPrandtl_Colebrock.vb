''' <summary>
''' A calculation form that takes a cross-section, a slope and a kb value, then runs either
''' prandtlcolebrock or prandtlcolebrock07, chosen by rbtHd1, and shows the results qS and vS in
''' txtQ and txtV. Any edit to an input, typed or picked from cbxKb, clears the old results and
''' re-runs checkbutton. btnBerechne stays disabled until all three inputs are non-empty. The inputs
''' are written to gefaelle, kb and querschnitt before either routine is called.
''' </summary>
Public Class frmPrandtl_Colebrock
    Private Sub txtQuerschnitt_KeyPress(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtQuerschnitt.KeyPress
        Dim ch As Integer
        ch = Asc(e.KeyChar)
        ' Codes 48–57 are the digits and 8 is backspace, so the cross-section only takes whole
        ' numbers. KeyPress runs before the text changes, so the KeyUp handlers repeat checkbutton
        ' against the updated text.
        If (ch < 48 Or ch > 57) And ch <> 8 Then
            e.Handled = True
        End If
        txtQ.Text = ""
        txtV.Text = ""
        btnBerechne.Enabled = False
        checkbutton()
    End Sub

    Private Sub txtGefaelle_KeyPress(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles txtGefaelle.KeyPress
        Dim ch As Integer
        ch = Asc(e.KeyChar)
        ' Code 44, the comma, is also allowed here so the slope can be a decimal.
        If (ch < 48 Or ch > 57) And ch <> 8 And ch <> 44 Then
            e.Handled = True
        End If
        txtQ.Text = ""
        txtV.Text = ""
        btnBerechne.Enabled = False
        checkbutton()
    End Sub
    Private Sub cbxKb_KeyPress(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles cbxKb.KeyPress
        Dim ch As Integer
        ch = Asc(e.KeyChar)
        If (ch < 48 Or ch > 57) And ch <> 44 And ch <> 8 Then
            e.Handled = True
        End If
        txtQ.Text = ""
        txtV.Text = ""
        btnBerechne.Enabled = False
        checkbutton()
    End Sub

    Private Sub txtQ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQ.KeyPress
        ' All typing is rejected, so txtQ and txtV only ever show computed results.
        e.Handled = True
    End Sub

    Private Sub txtV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtV.KeyPress
        e.Handled = True
    End Sub

    Private Sub frmPrandtl_Colebrock_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtGefaelle.Text = ""
        txtQ.Text = ""
        txtQuerschnitt.Text = ""
        txtV.Text = ""
        cbxKb.Text = ""
        btnBerechne.Enabled = False
    End Sub

    Private Sub btnBerechne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerechne.Click
        Dim vS As Single
        Dim qS As Single
        ' The three inputs cannot be empty here, because checkbutton only enables btnBerechne when
        ' all three have text.
        gefaelle = txtGefaelle.Text
        kb = cbxKb.Text
        querschnitt = txtQuerschnitt.Text
        If rbtHd1.Checked = True Then
            prandtlcolebrock(querschnitt, kb, gefaelle, vS, qS)
        Else
            prandtlcolebrock07(querschnitt, kb, gefaelle, vS, qS)
        End If
        'Ausgabe
        txtQ.Text = qS
        txtV.Text = vS
    End Sub
    Private Sub checkbutton()
        If txtGefaelle.Text <> "" And txtQuerschnitt.Text <> "" And
            cbxKb.Text <> "" Then
            btnBerechne.Enabled = True
        Else
            btnBerechne.Enabled = False
        End If
    End Sub
    Private Sub cbxKb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxKb.SelectedIndexChanged
        txtQ.Text = ""
        txtV.Text = ""
        btnBerechne.Enabled = False
        checkbutton()
    End Sub

    Private Sub txtGefaelle_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGefaelle.KeyUp
        checkbutton()
    End Sub

    Private Sub txtQuerschnitt_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuerschnitt.KeyUp
        checkbutton()
    End Sub

    Private Sub cbxKb_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbxKb.KeyUp
        checkbutton()
    End Sub

    Private Sub frmPrandtl_Colebrock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centres this form horizontally on Form1, 20 pixels below its top edge. For example,
        ' Form1.Left 100, Form1.Width 800 and Me.Width 400 give 100 + 400 − 200 = 300.
        Me.Left = (Form1.Left + ((Form1.Width) / 2) - (Me.Width / 2))
        Me.Top = Form1.Top + 20
        rbtHd1.Checked = True
    End Sub
End Class
