''' <summary>
''' Previews and prints a report built from the values that Form1 and the rain-data editor show when
''' a run starts. BeginPrint rebuilds the paragraph list with bericht and resets the position.
''' PrintPage then places paragraphs down each page from that position until one does not fit, and
''' asks for another page while any remain. The preview in Load and the print button each start
''' their own run. The one Nothing entry is drawn as Form1's picture.
''' </summary>
Public Class FormDrucken
    ' Absätze des Berichts; Nothing steht für die Grafik von Gleichung 22.
    Private absaetze As List(Of String)
    ''' <summary>
    ''' Index of the next paragraph to place. It carries over between PrintPage calls, so each page
    ''' goes on where the last one stopped.
    ''' </summary>
    Private naechster As Integer

    Private Sub FormDrucken_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrintPreviewControl1.Document = PrintDocument1
        PrintPreviewControl1.InvalidatePreview()
    End Sub

    Private Sub btnDrucken_Click(sender As Object, e As EventArgs) Handles btnDrucken.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Unter Mono gibt der Standard-Controller mit Statusfenster keinen Auftrag ab.
            PrintDocument1.PrintController = New Printing.StandardPrintController()
            ' A new run calls BeginPrint again, so printing starts at the first paragraph with
            ' fresh values, whatever the preview left in naechster.
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub btnSchliessen_Click(sender As Object, e As EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        absaetze = bericht()
        naechster = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim rand As Rectangle = e.MarginBounds
        Dim y As Single = rand.Top
        ' Monos PostScript-Ausgabe zählt in Punkt (1/72 Zoll) statt in 1/100 Zoll, und die
        ' Transformation bleibt von Seite zu Seite stehen.
        If Type.GetType("Mono.Runtime") IsNot Nothing And Not PrintDocument1.PrintController.IsPreview Then
            ' Resetting first keeps the factor from compounding to 0.72 × 0.72, about 0.52, on the
            ' second page. The 0.72 turns 100 hundredths of an inch into 72 points.
            e.Graphics.ResetTransform()
            e.Graphics.ScaleTransform(0.72, 0.72)
        End If
        Dim bild As Image = Form1.PictureBox1.Image
        ' Ohne NoClip schneidet Monos PostScript-Ausgabe den Text ganz weg.
        Using font As New Font("Courier New", 8), format As New StringFormat(StringFormatFlags.NoClip)
            While naechster < absaetze.Count
                Dim text As String = absaetze(naechster)
                Dim hoehe As Single
                If text Is Nothing Then
                    ' The picture's height plus one line of the font as a gap.
                    hoehe = bild.Height + font.GetHeight(e.Graphics)
                Else
                    ' Measured at the margin width, so wrapped lines count in the height.
                    hoehe = e.Graphics.MeasureString(text, font, rand.Width).Height
                End If
                ' Ein Absatz, der nicht mehr passt, beginnt die nächste Seite.
                If y + hoehe > rand.Bottom And y > rand.Top Then Exit While
                If text Is Nothing Then
                    e.Graphics.DrawImage(bild, rand.Left, y, bild.Width, bild.Height)
                Else
                    e.Graphics.DrawString(text, font, Brushes.Black, New RectangleF(rand.Left, y, rand.Width, hoehe), format)
                End If
                y += hoehe
                naechster += 1
            End While
        End Using
        ' True while paragraphs remain, so PrintPage is called again for the next page.
        e.HasMorePages = naechster < absaetze.Count
    End Sub

    ''' <summary>
    ''' Der Bericht aus dem, was Form1 und der Regenspendeneditor zeigen.
    ''' </summary>
    Private Function bericht() As List(Of String)
        Dim b As New List(Of String)
        b.Add("Projekt: " & Form1.txtProjektname.Text)
        b.Add("Objekt: " & Form1.txtObjstrasse.Text & ", " & Form1.txtObjplzort.Text & vbNewLine & "Bemerkung: " & Form1.txtObjbemerkung.Text)
        b.Add("Eigentümer: " & Form1.txtEigname.Text & ", " & Form1.txtEigstrasse.Text & ", " & Form1.txtEigplzort.Text & vbNewLine &
              "Telefon: " & Form1.txtEigtelefon.Text & "  Handy: " & Form1.txtEighandy.Text & "  E-Mail: " & Form1.txtEigmail.Text)
        b.Add("Planer: " & Form1.txtPlanfirma.Text & ", " & Form1.txtPlanstrasse.Text & ", " & Form1.txtPlanort.Text & vbNewLine &
              "Ausführender: " & Form1.txtPlanplaner.Text & "  Telefon: " & Form1.txtPlantelefon.Text & "  Handy: " & Form1.txtPlanhandy.Text & "  E-Mail: " & Form1.txtPlanmail.Text)

        b.Add(vbNewLine & "Flächen" & vbNewLine & Form1.Label6.Text)
        For Each zeile In Form1.lbxFlaeche.Items
            b.Add(zeile.ToString)
        Next
        ' Labels go in pairs, caption then value, so these ten give five lines, starting with
        ' Label3 and Label2.
        Dim summen As Label() = {Form1.Label3, Form1.Label2, Form1.Label5, Form1.Label4, Form1.Label59, Form1.Label60, Form1.Label43, Form1.Label44, Form1.Label14, Form1.Label15}
        For i As Integer = 0 To summen.Length - 1 Step 2
            b.Add(summen(i).Text & " " & summen(i + 1).Text)
        Next
        b.Add(Form1.Label16.Text & " " & Form1.cbxGelaendeneigung.Text & vbNewLine & Form1.Label17.Text)
        If bochum Then
            b.Add(vbNewLine & Form1.Label7.Text & vbNewLine & Form1.Label10.Text & " " & Form1.Label12.Text & vbNewLine & Form1.Label11.Text & " " & Form1.Label13.Text)
        End If

        b.Add(vbNewLine & "Gleichung 20 (" & Form1.cbxMaxereignis.Text & ")" & vbNewLine & Form1.txtGleichung18.Text & vbNewLine & Form1.txtErgebnis18.Text)
        b.Add(vbNewLine & "Gleichung 21" & vbNewLine & Form1.Label18.Text & " " & Form1.txtLeitungsquerschnitt.Text & "  " & Form1.Label19.Text & " " & Form1.txtLeitungsgefaelle.Text & "  " & Form1.Label20.Text & " " & Form1.cbxKb.Text &
              vbNewLine & Form1.txt19pc.Text & vbNewLine & Form1.Label45.Text)
        b.Add(vbNewLine & "Gleichung 22" & vbNewLine & Form1.Label46.Text & vbNewLine & Form1.Label47.Text)
        For Each zeile In Form1.lbxGleichung20.Items
            b.Add(zeile.ToString)
        Next
        ' Marks where PrintPage draws Form1's picture, after the equation 22 lines.
        b.Add(Nothing)

        b.Add(vbNewLine & "Regenspenden [l/(s·ha)]: " & frmRegenspende.txtNsstadt.Text)
        Dim kopf As String = "D[min]".PadRight(8)
        For Each t In ta
            ' Padding to eight characters lines the header up with the rows in the fixed-width
            ' Courier New font. PadRight never cuts, so a longer value shifts the columns.
            kopf &= ("T=" & t).PadRight(8)
        Next
        b.Add(kopf)
        ' 17 rows of 10 grid columns. The grid indexer takes the column first, then the row.
        For j As Integer = 0 To 16
            Dim zeile As String = ""
            For k As Integer = 0 To 9
                zeile &= CStr(frmRegenspende.DataGridView1(k, j).Value).PadRight(8)
            Next
            b.Add(zeile)
        Next
        Return b
    End Function
End Class
