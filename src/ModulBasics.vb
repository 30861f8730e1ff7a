''' <summary>
''' Holds the shared state and fixed lookup tables for a stormwater drainage calculation: surface
''' entries, runoff coefficients, rainfall values, pipe sizes and intermediate results, all as
''' module-wide fields that any form can read or overwrite. fillbeiwert fills the runoff coefficient
''' table, and fillniederschlagsdaten writes a fixed rainfall table straight into the grid on
''' frmRegenspende. The grid has one row per entry of dmin and one value per entry of ta. The two
''' pipe routines compute discharge and velocity from diameter, roughness and slope using the
''' Prandtl–Colebrook relation. They differ only in the flow area used, and they hand their results
''' back through ByRef arguments.
''' </summary>
Module ModulBasics
    ''' <summary>
    ''' Declared with a single element at index 0, so it can hold one StrFlaeche until the array is
    ''' resized.
    ''' </summary>
    Public flaechen(0) As StrFlaeche
    Public flaechensumme As Single
    Public wirkflaeche As Single
    Public wirkflaechemid As Single
    Public siegelfläche As Single
    Public versiegelungsgrad As Single

    Public chflaeche As Integer
    ''' <summary>
    ''' Has 26 slots, indices 0 to 25, and every one is set by fillbeiwert. Until then the strings
    ''' are Nothing and the coefficients are 0.
    ''' </summary>
    Public abflussbeiwert(25) As StrAbflussbeiwerte
    Public abflussmenge As Single
    Public sumh As Integer
    ''' <summary>
    ''' Has 17 elements, the same count as the dmin labels and the rows written by
    ''' fillniederschlagsdaten. The ta array inside each element starts unallocated.
    ''' </summary>
    Public niederschlaege(16) As StrNiederschagsdaten
    Public regendauerindex As Integer
    Public ergebnis18 As Single

    Public querschnitt As Integer
    Public gefaelle As Single
    Public kb As Single

    Public vrmax As Single
    Public rrhvolume As Single
    Public drossel As Single

    Public rspfile As String
    Public rsppfad As String

    Public projektfile As String
    Public change As Boolean = False
    Public bochum As Boolean = True
    Public contextchanged As Boolean = False

    Public Structure StrFlaeche
        Dim Typ As Integer
        Dim flaeche As Single
        Dim bemerkung As String
        Dim dach As Boolean
    End Structure

    ''' <summary>
    ''' Each surface type carries two coefficients, c and cm. dach marks the roof types and is True
    ''' only for indices 0 to 8 in fillbeiwert.
    ''' </summary>
    Public Structure StrAbflussbeiwerte
        Dim flaechenart As String
        Dim flaechentyp As String
        Dim c As Single
        Dim cm As Single
        Dim dach As Boolean
    End Structure

    Public Structure StrNiederschagsdaten
        Dim dmin As Integer
        Dim ta() As Single
    End Structure

    Public Structure leitungsdaten
        Dim querschnitt As Integer
        Dim gefaelle As Single
        Dim lprosec As Single
        Dim mprosec As Single
    End Structure

    Public Structure MaxRRH
        Dim volume As Single
        Dim gleichung As String
    End Structure

    ''' <summary>
    ''' Two-dimensional array of 11 by 18 elements, since both upper bounds are inclusive.
    ''' </summary>
    Public tmpniederschlag(10, 17) As Single

    Public leitungsleistung(0) As leitungsdaten


    Public progstart As Boolean = False
    Public dachflaeche As Single = 0.0
    Public restflaeche As Single = 0.0

    Public indexchanger As Boolean = False

    ''' <summary>
    ''' Holds 17 duration labels in the same order as the grid rows D5 to D1440 that
    ''' fillniederschlagsdaten writes.
    ''' </summary>
    Public dmin() As String = {"5", "10", "15", "20", "30", "45", "60", "90", "120", "150", "180", "240", "360", "480", "720", "1080", "1440"}
    ''' <summary>
    ''' Holds 9 entries, the same count as the numeric values after the label in every grid row.
    ''' </summary>
    Public ta() As String = {"1", "2", "3", "5", "10", "20", "30", "50", "100"}
    ''' <summary>
    ''' Parallel to innendurchmesser, with both holding 7 entries: the same index pairs a size with
    ''' its bore, for example 150 with 146 and 300 with 290.
    ''' </summary>
    Public rohrquerschnitt() As Integer = {100, 125, 150, 200, 225, 250, 300}
    Public innendurchmesser() As Integer = {96, 113, 146, 184, 207, 230, 290}

    ''' <summary>
    ''' Assigns every slot from 0 to 25 in fixed order. Indices 0 to 12 are impermeable surfaces and
    ''' 13 to 25 partly permeable ones. Code that picks a coefficient by index depends on this
    ''' order, so inserting a row shifts every later index.
    ''' </summary>
    Sub fillbeiwert()
        abflussbeiwert(0).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(0).flaechentyp = "Schrägdach-Metall,Glas,Schiefer,Faserzement"
        abflussbeiwert(0).c = 1.0
        abflussbeiwert(0).cm = 0.9
        abflussbeiwert(0).dach = True

        abflussbeiwert(1).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(1).flaechentyp = "Schrägdach-Ziegel,Abdichtungsbahnen"
        abflussbeiwert(1).c = 1.0
        abflussbeiwert(1).cm = 0.8
        abflussbeiwert(1).dach = True

        abflussbeiwert(2).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(2).flaechentyp = "Flachdach-Metall,Glas,Faserzement"
        abflussbeiwert(2).c = 1.0
        abflussbeiwert(2).cm = 0.9
        abflussbeiwert(2).dach = True

        abflussbeiwert(3).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(3).flaechentyp = "Flachdach-Abdichtngsbahnen"
        abflussbeiwert(3).c = 1.0
        abflussbeiwert(3).cm = 0.9
        abflussbeiwert(3).dach = True

        abflussbeiwert(4).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(4).flaechentyp = "Flachdach-Kiesschüttung"
        abflussbeiwert(4).c = 0.8
        abflussbeiwert(4).cm = 0.8
        abflussbeiwert(4).dach = True

        abflussbeiwert(5).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(5).flaechentyp = "Begrünte Dachfläche-Extensivbegrünung (>5)"
        abflussbeiwert(5).c = 0.7
        abflussbeiwert(5).cm = 0.4
        abflussbeiwert(5).dach = True

        abflussbeiwert(6).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(6).flaechentyp = "Begrünte Dachfläche-Intensivbegrünung ab 30 cm"
        abflussbeiwert(6).c = 0.2
        abflussbeiwert(6).cm = 0.1
        abflussbeiwert(6).dach = True

        abflussbeiwert(7).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(7).flaechentyp = "Begrünte Dachfläche-Extensivbegrünung ab 10 cm"
        abflussbeiwert(7).c = 0.4
        abflussbeiwert(7).cm = 0.2
        abflussbeiwert(7).dach = True

        abflussbeiwert(8).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(8).flaechentyp = "Begrünte Dachfläche-Extensivbegrünung unter 10 cm"
        abflussbeiwert(8).c = 0.5
        abflussbeiwert(8).cm = 0.3
        abflussbeiwert(8).dach = True

        abflussbeiwert(9).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(9).flaechentyp = "Verkehrsfläche-Betonflächen"
        abflussbeiwert(9).c = 1.0
        abflussbeiwert(9).cm = 0.9
        abflussbeiwert(9).dach = False

        abflussbeiwert(10).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(10).flaechentyp = "Verkehrsfläche-Schwarzdecken(Asphalt)"
        abflussbeiwert(10).c = 1.0
        abflussbeiwert(10).cm = 0.9
        abflussbeiwert(10).dach = False

        abflussbeiwert(11).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(11).flaechentyp = "Verkehrsfläche-befästigte Fläche mit Fugendichtung"
        abflussbeiwert(11).c = 1.0
        abflussbeiwert(11).cm = 0.8
        abflussbeiwert(11).dach = False

        abflussbeiwert(12).flaechenart = "wasserundurchlässige Fläche"
        abflussbeiwert(12).flaechentyp = "Rampen-Neigung zum Gebäude unabhängig der Befestigung"
        abflussbeiwert(12).c = 1.0
        abflussbeiwert(12).cm = 0.1
        abflussbeiwert(12).dach = False



        ' From here on the entries are partly permeable, and dach stays False for all of them.
        abflussbeiwert(13).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(13).flaechentyp = "Betonsteinpflaser in Sand oder Schlacke"
        abflussbeiwert(13).c = 0.9
        abflussbeiwert(13).cm = 0.7
        abflussbeiwert(13).dach = False

        abflussbeiwert(14).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(14).flaechentyp = "Pflasterfläche, Fugenanteil > 15%"
        abflussbeiwert(14).c = 0.7
        abflussbeiwert(14).cm = 0.6
        abflussbeiwert(14).dach = False

        abflussbeiwert(15).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(15).flaechentyp = "Kiesbelag-wassergebundene Fläche"
        abflussbeiwert(15).c = 0.9
        abflussbeiwert(15).cm = 0.7
        abflussbeiwert(15).dach = False

        abflussbeiwert(16).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(16).flaechentyp = "Kiesbelag-wassergebundene Fläche"
        abflussbeiwert(16).c = 0.9
        abflussbeiwert(16).cm = 0.7
        abflussbeiwert(16).dach = False

        abflussbeiwert(17).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(17).flaechentyp = "Kiesbelag-lockerer Kiesbelag,Schotterrasen"
        abflussbeiwert(17).c = 0.3
        abflussbeiwert(17).cm = 0.2
        abflussbeiwert(17).dach = False

        abflussbeiwert(18).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(18).flaechentyp = "Kiesbelag-Verbundsteine mit Sickerfugen"
        abflussbeiwert(18).c = 0.4
        abflussbeiwert(18).cm = 0.25
        abflussbeiwert(18).dach = False

        abflussbeiwert(19).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(19).flaechentyp = "Kiesbelag-Rasengittersteine mit häufiger Belastung"
        abflussbeiwert(19).c = 0.4
        abflussbeiwert(19).cm = 0.2
        abflussbeiwert(19).dach = False

        abflussbeiwert(20).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(20).flaechentyp = "Kiesbelag-Rasengittersteine ohne häufige Belastung"
        abflussbeiwert(20).c = 0.2
        abflussbeiwert(20).cm = 0.1
        abflussbeiwert(20).dach = False

        abflussbeiwert(21).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(21).flaechentyp = "Sportfläche mit Dränung-Kunststoffrasen"
        abflussbeiwert(21).c = 0.6
        abflussbeiwert(21).cm = 0.5
        abflussbeiwert(21).dach = False

        abflussbeiwert(22).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(22).flaechentyp = "Sportfläche mit Dränung-Tennenflächen"
        abflussbeiwert(22).c = 0.3
        abflussbeiwert(22).cm = 0.2
        abflussbeiwert(22).dach = False

        abflussbeiwert(23).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(23).flaechentyp = "Sportfläche mit Dränung-Rasenflächen"
        abflussbeiwert(23).c = 0.2
        abflussbeiwert(23).cm = 0.1
        abflussbeiwert(23).dach = False

        abflussbeiwert(24).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(24).flaechentyp = "Parkanlagen-flaches Gelände"
        abflussbeiwert(24).c = 0.2
        abflussbeiwert(24).cm = 0.2
        abflussbeiwert(24).dach = False

        abflussbeiwert(25).flaechenart = "teildurchlässige Fläche"
        abflussbeiwert(25).flaechentyp = "Parkanlagen-steiles Gelände"
        abflussbeiwert(25).c = 0.3
        abflussbeiwert(25).cm = 0.2
        abflussbeiwert(25).dach = False
    End Sub

    ''' <summary>
    ''' Clears the grid first, so a repeated call replaces the rows instead of appending a second
    ''' copy. Each Add passes a row label and then nine intensities, and within a row the values
    ''' rise from left to right. For example, D15 runs from 118.8 to 346.5. Down the rows the values
    ''' fall as the duration grows, so the first column goes from 226.6 at D5 to 4.3 at D1440. The
    ''' frmRegenspende form must be available, because the rows go straight into its DataGridView1.
    ''' </summary>
    Sub fillniederschlagsdaten()
        frmRegenspende.DataGridView1.Rows.Clear()
        frmRegenspende.DataGridView1.Rows.Add("D5", 226.6, 273.3, 300, 336.7, 383.3, 430, 456.6, 493.3, 539.8)
        frmRegenspende.DataGridView1.Rows.Add("D10", 149.9, 191.7, 215, 246.7, 286.7, 328.3, 353.3, 383.3, 423.2)
        frmRegenspende.DataGridView1.Rows.Add("D15", 118.8, 153.3, 173.3, 197.8, 232.2, 266.7, 286.7, 312.2, 346.5)
        frmRegenspende.DataGridView1.Rows.Add("D20", 100, 130, 146.7, 168.3, 197.5, 227.5, 244.2, 265.8, 294.9)
        frmRegenspende.DataGridView1.Rows.Add("D30", 78.9, 102.2, 115.6, 132.8, 155.5, 178.3, 191.7, 209.9, 231.6)
        frmRegenspende.DataGridView1.Rows.Add("D45", 57.4, 73.7, 83.0, 95.2, 111.1, 127.4, 136.7, 148.5, 164.7)
        frmRegenspende.DataGridView1.Rows.Add("D60", 45.8, 58.3, 65.8, 75.0, 87.5, 100.0, 107.5, 116.7, 129.1)
        frmRegenspende.DataGridView1.Rows.Add("D90", 33.5, 42.2, 47.2, 53.7, 62.4, 71.1, 76.3, 82.8, 91.4)
        frmRegenspende.DataGridView1.Rows.Add("D120", 26.7, 33.5, 37.5, 42.4, 49.2, 56.0, 59.9, 64.9, 71.6)
        frmRegenspende.DataGridView1.Rows.Add("D150", 23.0, 28.3, 31.7, 35.0, 40.6, 46.1, 48.9, 53.9, 59.1)
        frmRegenspende.DataGridView1.Rows.Add("D180", 19.4, 24.2, 26.9, 30.4, 35.1, 39.7, 42.5, 46.0, 50.6)
        frmRegenspende.DataGridView1.Rows.Add("D240", 15.5, 19.2, 21.2, 24.0, 27.6, 31.2, 33.3, 36.0, 39.6)
        frmRegenspende.DataGridView1.Rows.Add("D360", 11.6, 14.3, 15.8, 17.8, 20.5, 23.1, 24.7, 26.7, 29.3)
        frmRegenspende.DataGridView1.Rows.Add("D480", 9.8, 11.9, 13.2, 14.8, 17.0, 19.2, 20.5, 22.1, 24.3)
        frmRegenspende.DataGridView1.Rows.Add("D720", 7.1, 8.6, 9.5, 10.6, 12.2, 13.7, 14.6, 15.8, 17.3)
        frmRegenspende.DataGridView1.Rows.Add("D1080", 5.3, 6.4, 7.1, 7.9, 9.0, 10.1, 10.7, 11.5, 12.6)
        frmRegenspende.DataGridView1.Rows.Add("D1440", 4.3, 5.2, 5.7, 6.3, 7.2, 8.1, 8.6, 9.2, 10.1)
    End Sub
    ''' <summary>
    ''' The parameters shadow the module fields querschnitt, kb and gefaelle, so this routine reads
    ''' only its arguments and never changes those fields. The results come back only through vms
    ''' and qls.
    ''' </summary>
    Public Sub prandtlcolebrock(ByVal querschnitt As Integer, ByVal kb As Single, ByVal gefaelle As Single, ByRef vms As Single, ByRef qls As Single)
        Dim A As Single


        A = 0.001 * querschnitt * (0.001 * querschnitt) * Math.PI / 4  'Fließquerschnitt in m²

        ' The formula converts diameter and roughness from millimetres to metres with the 0.001
        ' factors and turns the slope into a ratio with 0.001. It then computes v =
        ' -2·log10(2.51·1.31e-6/(D·√(2gJD)) + k/(3.71·D))·√(2gJD), where 0.00371·querschnitt is
        ' 3.71·D. Multiplying by A gives m³/s, and the factor 1000 gives L/s, rounded to one
        ' decimal. For example, querschnitt 100, kb 1 and gefaelle 10 give √(2gJD) ≈ 0.1401 and v
        ' ≈ 0.7096 m/s. With A ≈ 0.007854 m², qls ≈ 5.57, which rounds to 5.6.
        qls = CType(Math.Round(1000 * A * (-2 * Math.Log10(2.51 * 0.00000131 / (0.001 * querschnitt * Math.Sqrt(2 * 9.81 * 0.001 * gefaelle * 0.001 * querschnitt)) + 0.001 * kb / (0.00371 * querschnitt))) * Math.Sqrt(2 * 9.81 * 0.001 * gefaelle * 0.001 * querschnitt), 1), Single)
        ' Velocity is recomputed from the already rounded qls rather than from the unrounded v, so
        ' it carries that rounding. In the example, 0.0056/0.007854 ≈ 0.713, which rounds to 0.71.
        vms = CType(Math.Round(0.001 * qls / (A), 2), Single)

    End Sub

    ''' <summary>
    ''' Same calculation as prandtlcolebrock, including the full-diameter velocity term, but with a
    ''' smaller flow area. Only qls and the velocity derived from it change.
    ''' </summary>
    Public Sub prandtlcolebrock07(ByVal querschnitt As Integer, ByVal kb As Single, ByVal gefaelle As Single, ByRef vms As Single, ByRef qls As Single)
        Dim A As Single

        ' The flow area is the full circle area minus (D/2)²/2·1.585357. For querschnitt 100 this
        ' is 0.007854 − 0.001982 ≈ 0.005872 m².
        A = 0.001 * querschnitt * (0.001 * querschnitt) * Math.PI / 4 - 0.001 * querschnitt / 2 * (0.001 * querschnitt / 2) / 2 * 1.585357 'Fließquerschnitt in m²

        ' The velocity factor is the same as in prandtlcolebrock, so only A scales the discharge.
        ' With querschnitt 100, kb 1 and gefaelle 10, qls = 1000·0.005872·0.7096 ≈ 4.17, which
        ' rounds to 4.2.
        qls = CType(Math.Round(1000 * A * (-2 * Math.Log10(2.51 * 0.00000131 / (0.001 * querschnitt * Math.Sqrt(2 * 9.81 * 0.001 * gefaelle * 0.001 * querschnitt)) + 0.001 * kb / (0.00371 * querschnitt))) * Math.Sqrt(2 * 9.81 * 0.001 * gefaelle * 0.001 * querschnitt), 1), Single)
        ' Dividing the rounded discharge by the smaller area gives 0.0042/0.005872 ≈ 0.715, which
        ' rounds to 0.72. This is not the 0.71 of the full-area routine, because rounding qls
        ' first shifts the derived velocity.
        vms = CType(Math.Round(0.001 * qls / (A), 2), Single)


    End Sub
End Module
