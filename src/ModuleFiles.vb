''' <summary>
''' Saves the project's input forms and rain-intensity table to XML files and loads them back.
''' savefile writes the text fields of Form1, the global flaechen array and the grid of
''' frmRegenspende into one indented UTF-16 document. loadfile reads that document node by node and
''' puts the values back into the controls, the flaechen array and the niederschlaege rows.
''' saveregenspende and loadregenspende handle only the Regenspenden block, in a separate file that
''' uses the same element and attribute names, so the table part of both formats must stay in step.
''' Rows are matched by the element name "D" plus dmin(i) in dmin order, so all four routines depend
''' on the same dmin and ta arrays.
''' </summary>
Module ModuleFiles
    ''' <summary>
    ''' Speichern eines Projektes
    ''' </summary>
    ''' <param name="savefile">Name der Projektdatei inkl. Pfad.</param>
    Public Sub savefile(ByVal savefile As String)
        ' UnicodeEncoding writes UTF-16 with a byte order mark, which the XmlTextReader in the
        ' load routines detects on its own.
        Dim enc As New System.Text.UnicodeEncoding()
        ' Constructing the writer creates or overwrites the target file at once, before any
        ' content is known.
        Dim objwriter As New Xml.XmlTextWriter(savefile, enc)
        With objwriter
            .Formatting = Xml.Formatting.Indented ' Anordnung im Baumformat (hierarchisch)
            .Indentation = 4       ' 4 Leerzeichen für Einrückung der Kindelemente verwenden
            ' Start des Dokuments
            .WriteStartDocument()
            ' Root-Element
            .WriteStartElement("Projekt")
            ' Projektdaten
            .WriteStartElement("Projektdaten")
            .WriteAttributeString("Projektname", Form1.txtProjektname.Text)
            ' The status strip shows the project name and only the file name without its
            ' directory, e.g. "Projekt: A/b.xml".
            Form1.StatusStrip1.Items(0).Text = "Projekt: " & Form1.txtProjektname.Text & "/" & System.IO.Path.GetFileName(savefile)
            .WriteEndElement()
            ' Objektdaten
            .WriteStartElement("Objekt")
            ' loadfile only tests the inner element names (Objektdaten, Eigentümerdaten, Firma,
            ' Leitung, …), so wrapper elements such as Objekt, Eigentümer, Planer and GAL only
            ' give the file its structure and are skipped on load.
            .WriteStartElement("Objektdaten")
            .WriteAttributeString("ObjStrasse", Form1.txtObjstrasse.Text)
            .WriteAttributeString("ObjOrt", Form1.txtObjplzort.Text)
            .WriteAttributeString("ObjBemerkung", Form1.txtObjbemerkung.Text)
            .WriteEndElement()
            .WriteEndElement()
            ' Eigentümer
            .WriteStartElement("Eigentümer")
            .WriteStartElement("Eigentümerdaten")
            .WriteAttributeString("EigName", Form1.txtEigname.Text)
            .WriteAttributeString("EigStrasse", Form1.txtEigstrasse.Text)
            ' The attribute EigPlz holds the whole text of the combined postcode/town box, not
            ' only the postcode.
            .WriteAttributeString("EigPlz", Form1.txtEigplzort.Text)
            .WriteEndElement()
            .WriteStartElement("Eigentümerkontakt")
            .WriteAttributeString("EigTelefon", Form1.txtEigtelefon.Text)
            .WriteAttributeString("EigHandy", Form1.txtEighandy.Text)
            .WriteAttributeString("EigMail", Form1.txtEigmail.Text)
            .WriteEndElement()
            .WriteEndElement()
            'Planer
            .WriteStartElement("Planer")
            .WriteStartElement("Firma")
            .WriteAttributeString("FaName", Form1.txtPlanfirma.Text)
            .WriteAttributeString("FaStrasse", Form1.txtPlanstrasse.Text)
            .WriteAttributeString("FaAnschrift", Form1.txtPlanort.Text)
            .WriteEndElement()
            .WriteStartElement("Ausführender")
            .WriteAttributeString("PlAusführender", Form1.txtPlanplaner.Text)
            .WriteAttributeString("PlTelefon", Form1.txtPlantelefon.Text)
            .WriteAttributeString("PlHandy", Form1.txtPlanhandy.Text)
            .WriteAttributeString("PlMail", Form1.txtPlanmail.Text)
            .WriteEndElement()

            ' Closes Planer, which wraps both Firma and Ausführender.
            .WriteEndElement()

            ' Flächen
            .WriteStartElement("Flaechendaten")
            ' Each entry of the global flaechen array becomes one Flaechen element. loadfile
            ' converts Typ back with CType to Integer, so its ToString must give digits. Flaeche
            ' is written with ToString and read with Convert.ToSingle, both using the current
            ' culture, so the decimal separator must match between saving and loading.
            For Each mfl In flaechen
                .WriteStartElement("Flaechen")
                .WriteAttributeString("Typ", mfl.Typ.ToString)
                .WriteAttributeString("Flaeche", mfl.flaeche.ToString)
                .WriteAttributeString("Bemerkung", mfl.bemerkung)
                ' CStr of a Boolean gives "True" or "False", which CType(…, Boolean) in loadfile
                ' parses back.
                .WriteAttributeString("Dach", CStr(mfl.dach))
                .WriteEndElement()
            Next
            .WriteEndElement()


            ' GAL
            .WriteStartElement("GAL")
            .WriteStartElement("Leitung")
            .WriteAttributeString("Querschnitt", Form1.txtLeitungsquerschnitt.Text)
            .WriteAttributeString("Gefälle", Form1.txtLeitungsgefaelle.Text)
            ' The kb combo box is stored by its Text, while the Sonstiges combo boxes below are
            ' stored by SelectedIndex.
            .WriteAttributeString("kb", Form1.cbxKb.Text)
            .WriteEndElement()
            .WriteEndElement()


            ' Regenspende
            .WriteStartElement("Regenspenden")
            .WriteStartElement("Stadt")
            .WriteAttributeString("Stadt", frmRegenspende.txtNsstadt.Text)
            .WriteEndElement()

            ' Writes rows 0 to 16, each as an element "D" plus dmin(i) with nine attributes taken
            ' from grid columns 1 to 9 of row i, so grid column 0 is never stored. The loaders
            ' fill columns 1 onward in attribute order and never check attribute names, so the
            ' column order here decides what each value means on load.
            For i = 0 To 16
                .WriteStartElement("D" + dmin(i))
                For j = 1 To 9
                    .WriteAttributeString("t" & ta(j - 1), CType(frmRegenspende.DataGridView1.Item(j, i).Value, String))
                Next
                .WriteEndElement()
            Next
            .WriteEndElement()

            ' Sonstiges
            .WriteStartElement("Sonstiges")
            ' SelectedIndex is stored as a number, -1 when nothing is selected; loading a number
            ' outside the item range makes the ComboBox throw.
            .WriteAttributeString("Neigung", CType(Form1.cbxGelaendeneigung.SelectedIndex, String))
            .WriteAttributeString("Jährlichkeit18", CType(Form1.cbxMaxereignis.SelectedIndex, String))
            .WriteAttributeString("Qdr", Form1.txtQdr.Text)
            .WriteAttributeString("Jährlichkeit20", CType(Form1.cbxJaerigkeit.SelectedIndex, String))
            ' Checked becomes "True" or "False", read back with CType to Boolean.
            .WriteAttributeString("Drosselvorgabe", CType(Form1.chkDrossel.Checked, String))
            .WriteEndElement()

            ' Closes the root element Projekt, which stays open across all the blocks above.
            .WriteEndElement()
            ' Dokument strukurell abschließen 
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Laden eines Plans
    ''' </summary>
    ''' <param name="loadfile">Name der Projektdatei inkl. Pfad.</param>
    Public Sub loadfile(ByVal loadfile As String)
        ' Leaves exactly one default slot. The first Flaechen element fills it, so a file without
        ' areas still gives an array of length 1 holding default values.
        ReDim flaechen(0)
        ' i counts the rain rows read so far, and regenspendenode is the only row element name
        ' accepted next.
        Dim i As Integer = 0 'Regenspende auslesen
        Dim regenspendenode As String = "D" & dmin(i)
        ' The first area fills the slot made by ReDim above, and every later area grows the array
        ' first.
        Dim ersteFlaeche As Boolean = True

        Dim xmlReader As Xml.XmlReader
        ' With XmlResolver set to Nothing, external DTDs and entities are not fetched while
        ' reading.
        xmlReader = New Xml.XmlTextReader(loadfile) With {.XmlResolver = Nothing}
        ' Using closes the file also when a value cannot be read.
        Using xmlReader
        With xmlReader
            ' Read visits every node in document order. The writers emit attribute-only elements,
            ' which arrive here as Element nodes just like those with content.
            Do While xmlReader.Read()
                Select Case xmlReader.NodeType
                    Case Xml.XmlNodeType.Element ' Element
                        If xmlReader.Name = "Flaechen" Then
                            If ersteFlaeche Then
                                ersteFlaeche = False
                            Else
                                ' Grows the array by one while keeping the entries. With Length 2,
                                ' ReDim Preserve flaechen(2) gives indices 0 to 2, and the new
                                ' last slot is the one written through Length - 1 below.
                                ReDim Preserve flaechen(flaechen.Length)
                            End If

                            ' MoveToNextAttribute walks the attributes in document order and
                            ' leaves the reader on the last one. Every later Name test in this
                            ' pass then sees an attribute name, so an element is handled once only
                            ' as long as none of its attributes is named like an element tested
                            ' further down.
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name
                                    Case "Typ"
                                        ' An attribute missing in the file leaves the field of the
                                        ' new entry at its default value.
                                        flaechen(flaechen.Length - 1).Typ = CType(xmlReader.Value, Integer)
                                    Case "Flaeche"
                                        flaechen(flaechen.Length - 1).flaeche = Convert.ToSingle(xmlReader.Value)
                                    Case "Bemerkung"
                                        flaechen(flaechen.Length - 1).bemerkung = xmlReader.Value
                                    Case "Dach"
                                        flaechen(flaechen.Length - 1).dach = CType(xmlReader.Value, Boolean)
                                End Select
                            End While

                        End If

                        'Projektdaten auslesen
                        If xmlReader.Name = "Projektdaten" Then
                            While xmlReader.MoveToNextAttribute()

                                Select Case xmlReader.Name
                                    Case "Projektname"
                                        Form1.txtProjektname.Text = xmlReader.Value
                                        ' Same status text as savefile sets, taken from the file
                                        ' just opened.
                                        Form1.StatusStrip1.Items(0).Text = "Projekt: " & xmlReader.Value & "/" & System.IO.Path.GetFileName(loadfile)
                                    Case "Regenspenden"
                                End Select
                            End While
                        End If

                        'Objektdaten auslesen
                        If xmlReader.Name = "Objektdaten" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name
                                    Case "ObjStrasse"
                                        Form1.txtObjstrasse.Text = xmlReader.Value

                                    Case "ObjOrt"
                                        Form1.txtObjplzort.Text = xmlReader.Value

                                    Case "ObjBemerkung"
                                        Form1.txtObjbemerkung.Text = xmlReader.Value
                                End Select
                            End While
                        End If

                        'Eigentümerdaten
                        If xmlReader.Name = "Eigentümerdaten" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "EigName"
                                        Form1.txtEigname.Text = xmlReader.Value
                                    Case "EigStrasse"
                                        Form1.txtEigstrasse.Text = xmlReader.Value
                                    Case "EigPlz"
                                        Form1.txtEigplzort.Text = xmlReader.Value
                                End Select
                            End While
                        End If

                        'Eigentümerkontakt
                        If xmlReader.Name = "Eigentümerkontakt" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "EigTelefon"
                                        Form1.txtEigtelefon.Text = xmlReader.Value
                                    Case "EigHandy"
                                        Form1.txtEighandy.Text = xmlReader.Value
                                    Case "EigMail"
                                        Form1.txtEigmail.Text = xmlReader.Value
                                End Select
                            End While
                        End If

                        'Planer
                        If xmlReader.Name = "Firma" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "FaName"
                                        Form1.txtPlanfirma.Text = xmlReader.Value
                                    Case "FaStrasse"
                                        Form1.txtPlanstrasse.Text = xmlReader.Value
                                    Case "FaAnschrift"
                                        Form1.txtPlanort.Text = xmlReader.Value
                                End Select
                            End While
                        End If

                        'Ausführender
                        If xmlReader.Name = "Ausführender" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "PlAusführender"
                                        Form1.txtPlanplaner.Text = xmlReader.Value
                                    Case "PlTelefon"
                                        Form1.txtPlantelefon.Text = xmlReader.Value
                                    Case "PlHandy"
                                        Form1.txtPlanhandy.Text = xmlReader.Value
                                    Case "PlMail"
                                        Form1.txtPlanmail.Text = xmlReader.Value
                                End Select
                            End While
                        End If

                        'Leitung
                        If xmlReader.Name = "Leitung" Then

                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "Querschnitt"
                                        Form1.txtLeitungsquerschnitt.Text = xmlReader.Value
                                    Case "Gefälle"
                                        Form1.txtLeitungsgefaelle.Text = xmlReader.Value
                                    Case "kb"
                                        Form1.cbxKb.Text = xmlReader.Value

                                End Select


                            End While

                        End If

                        'Regenspende auslesen
                        If xmlReader.Name = "Stadt" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name

                                    Case "Stadt"
                                        ' This status text is replaced after the loop by the text
                                        ' built from the town name.
                                        Form1.StatusStrip1.Items(1).Text = "Regenspende: " & xmlReader.Value & "/" & System.IO.Path.GetFileName(My.Settings.Regenspende)
                                        frmRegenspende.txtNsstadt.Text = xmlReader.Value

                                End Select
                            End While
                        End If

                        'Sonstiges auslesen
                        If xmlReader.Name = "Sonstiges" Then
                            While xmlReader.MoveToNextAttribute()
                                Select Case xmlReader.Name
                                    Case "Neigung"
                                        ' The stored index is applied directly, so the combo boxes
                                        ' must hold the same item lists as when the file was
                                        ' saved.
                                        Form1.cbxGelaendeneigung.SelectedIndex = CType(xmlReader.Value, Integer)
                                    Case "Jährlichkeit20"
                                        Form1.cbxJaerigkeit.SelectedIndex = CType(xmlReader.Value, Integer)
                                    Case "Drosselvorgabe"
                                        Form1.chkDrossel.Checked = CType(xmlReader.Value, Boolean)
                                    Case "Qdr"
                                        Form1.txtQdr.Text = xmlReader.Value
                                    Case "Jährlichkeit18"
                                        Form1.cbxMaxereignis.SelectedIndex = CType(xmlReader.Value, Integer)
                                End Select
                            End While
                        End If

                        'Regenspende auslesen
                        If xmlReader.Name = regenspendenode Then
                            ' Y is the grid column, starting at 1 because column 0 is not stored.
                            Dim Y As Integer = 1
                            ' ReDim without Preserve clears the row and gives ta indices 0 to 9.
                            ' Nine attributes fill 0 to 8, so ta(9) stays 0. niederschlaege itself
                            ' is not resized here, so it must already have an entry for every row
                            ' index read.
                            ReDim niederschlaege(i).ta(9)
                            ' dmin holds text, so CInt converts it for the numeric row key.
                            niederschlaege(i).dmin = CInt(dmin(i))
                            While xmlReader.MoveToNextAttribute()
                                frmRegenspende.DataGridView1.Item(Y, i).Value = xmlReader.Value

                                ' CSng uses the current culture, so the grid text must parse under
                                ' the culture of the running machine.
                                niederschlaege(i).ta(Y - 1) = CSng(xmlReader.Value)
                                Y += 1
                            End While

                            i += 1
                            ' After the last row i equals dmin.Length. The name is then left
                            ' unchanged so dmin(i) is not indexed past its end.
                            If i < dmin.Length Then
                                regenspendenode = "D" & dmin(i)
                            End If
                        End If
                    ' Text and comment nodes, and all other non-element nodes, are skipped.
                    Case Xml.XmlNodeType.Text ' Text
                    Case Xml.XmlNodeType.Comment ' Kommentar

                End Select
            Loop
            ' xmlReader schließen
            .Close()
        End With
        End Using

        ' The path has no directory, so it resolves against the current working directory. If no
        ' table file with the town's name exists there, one is written from the grid just filled.
        If My.Computer.FileSystem.FileExists(frmRegenspende.txtNsstadt.Text & ".rsp") = False Then
            saveregenspende(frmRegenspende.txtNsstadt.Text & ".rsp")
        End If

        ' Overwrites the status text set while reading the Stadt element and names the table file
        ' after the town.
        Form1.StatusStrip1.Items(1).Text = "Regenspende: " & frmRegenspende.txtNsstadt.Text & "/" & frmRegenspende.txtNsstadt.Text & ".rsp"
        ' rspfile records which table file goes with the loaded project.
        rspfile = frmRegenspende.txtNsstadt.Text & ".rsp"
    End Sub
    ''' <summary>
    ''' Speichern einer Regenspende
    ''' </summary>
    ''' <param name="savefile">Name der Regenspendendatei inkl. Pfad.</param>
    Public Sub saveregenspende(ByVal savefile As String)
        ' Same UTF-16 indented output as savefile, so loadregenspende reads it the same way.
        Dim enc As New System.Text.UnicodeEncoding()
        Dim objwriter As New Xml.XmlTextWriter(savefile, enc)
        With objwriter
            .Formatting = Xml.Formatting.Indented ' Anordnung im Baumformat (hierarchisch)
            .Indentation = 4       ' 4 Leerzeichen für Einrückung der Kindelemente verwenden
            ' Start des Dokuments
            .WriteStartDocument()

            ' Regenspende

            ' Root-Element
            .WriteStartElement("Regenspenden")
            .WriteStartElement("Stadt")
            .WriteAttributeString("Stadt", frmRegenspende.txtNsstadt.Text)
            .WriteEndElement()

            ' Same 17 rows and nine grid columns as savefile writes; both blocks must change
            ' together.
            For i = 0 To 16
                .WriteStartElement("D" + dmin(i))
                For j = 1 To 9
                    .WriteAttributeString("t" & ta(j - 1), CType(frmRegenspende.DataGridView1.Item(j, i).Value, String))
                Next
                .WriteEndElement()
            Next

            ' Closing Regenspenden ends the document, since it is the root here.
            .WriteEndElement()
            ' Dokument strukurell abschließen 
            .Close()
        End With
    End Sub
    ''' <summary>
    ''' Laden einer Regenspende
    ''' </summary>
    ''' <param name="filename">Name der Regenspendendatei inkl. Pfad.</param>
    Public Sub loadregenspende(ByVal filename As String, ByVal edit As Boolean)

        Dim xmlreader As Xml.XmlReader
        ' External DTDs and entities are not resolved for this file either.
        xmlreader = New Xml.XmlTextReader(filename) With {.XmlResolver = Nothing}

        'Regenspende auslesen

        Dim i As Integer = 0
        ' Rows must appear in dmin order, because only the next expected name is compared.
        Dim rspnode As String = "D" & dmin(i)
        ' Stored before reading, so the status text below shows this file's name; it stays set
        ' even if reading fails.
        My.Settings.Regenspende = filename

        Using xmlreader
        With xmlreader
            Do While xmlreader.Read()
                Select Case xmlreader.NodeType
                    Case Xml.XmlNodeType.Element ' Element
                        If xmlreader.Name = "Stadt" Then

                            While xmlreader.MoveToNextAttribute()

                                Select Case xmlreader.Name
                                    Case "Stadt"
                                        Form1.StatusStrip1.Items(1).Text = "Regenspende: " & xmlreader.Value & "/" & System.IO.Path.GetFileName(My.Settings.Regenspende)
                                        ' With edit False only niederschlaege is filled and the
                                        ' form's town box keeps its text.
                                        If edit = True Then frmRegenspende.txtNsstadt.Text = xmlreader.Value

                                End Select
                            End While
                        End If

                        'Regenspende auslesen
                        If xmlreader.Name = rspnode Then
                            ' Grid column counter, starting at 1 as in loadfile.
                            Dim Y As Integer = 1
                            ' Clears the row to ten entries, 0 to 9. The nine stored values fill 0
                            ' to 8, and niederschlaege must already hold index i.
                            ReDim niederschlaege(i).ta(9)
                            niederschlaege(i).dmin = CInt(dmin(i))
                            While xmlreader.MoveToNextAttribute()
                                ' The grid is filled only in edit mode, while the calculation rows
                                ' below are filled in every case.
                                If edit = True Then
                                    frmRegenspende.DataGridView1.Item(Y, i).Value = xmlreader.Value
                                End If
                                ' CSng parses with the current culture, as in loadfile.
                                niederschlaege(i).ta(Y - 1) = CSng(xmlreader.Value)
                                Y += 1
                            End While

                            i += 1
                            ' Once i reaches dmin.Length the last name is kept, so dmin is not
                            ' indexed out of range.
                            If i < dmin.Length Then rspnode = "D" & dmin(i)
                        End If

                    Case Xml.XmlNodeType.Text ' Text
                    Case Xml.XmlNodeType.Comment ' Kommentar
                End Select
            Loop
            ' xmlReader schließen
            .Close()
        End With
        End Using
    End Sub
End Module
