''' <summary>
''' Shows the program's title, version and description from the assembly information when the dialog
''' loads, and OK closes it.
''' </summary>
Public Class FormInfo

    Private Sub FormInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Titel, Version und Beschreibung stehen in den Assembly-Angaben (BoFlut.vbproj).
        Me.Text = "Info über " & My.Application.Info.Title
        lblTitel.Text = My.Application.Info.Title
        ' Version.ToString gives all four parts, such as 1.0.0.0.
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblBeschreibung.Text = My.Application.Info.Description
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
