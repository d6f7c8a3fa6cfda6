' Exports one property's interview sheet from the shared modMain._cgfile dataset to an RTF or PDF
' file with iTextSharp, using modMain._nomenclator to turn SIRUTA codes into names. btnSelect
' fills the target folder, and btnStart checks it and calls ExportFisaInterviu. ExportFisaInterviu
' opens a java.io.FileOutputStream, attaches the matching writer, creates the shared font bf, sets
' the page header and opens the document. It then writes, in order, the identification table, the
' land and building tables, the owner table, the consent text and the declaration, advancing
' pbExport between steps. The addcell and addcell_span helpers build table cells. ReadAddress is a
' separate public formatter for address rows.
Imports System.Linq
Imports iTextSharp.text
Imports iTextSharp.text.rtf
Imports iTextSharp.text.pdf
Imports System.IO
''' <summary>
''' Data comes from the modMain datasets. The form itself supplies only the target folder
''' (txtSource), the RTF/PDF choice (rbRTF) and the progress bar (pbExport).
''' </summary>
Public Class frmFisaInterviu
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim dlg As New FolderBrowserDialog
        ' Only OK copies the chosen path, so cancelling keeps whatever folder was already typed in
        ' txtSource.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtSource.Text = dlg.SelectedPath
        End If
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        ' An empty path or a folder that does not exist stops here with a message, before any
        ' output file is created.
        If txtSource.Text = "" Then
            MsgBox("Selectati locatia unde doriti sa exportati fisele de interviu, apoi incercati din nou!", 64, "Export fise interviu")
            Exit Sub
        Else
            If Not Directory.Exists(txtSource.Text) Then
                MsgBox("Calea pentru export este gresita!", 64, "Export fise interviu")
                Exit Sub
            End If
        End If

        ' ExportFisaInterviu catches its own errors and reports them, so this handler needs no Try
        ' block.
        ExportFisaInterviu()

    End Sub

    ''' <summary>
    ''' Shared font that every export reloads in ExportFisaInterviu. WriteHeader_3 and the section
    ''' writers that build Font(bf, ...) read it, so they must run only after it is set. Being
    ''' Shared, one value serves every instance of the form.
    ''' </summary>
    Private Shared bf As BaseFont
    ''' <summary>
    ''' Runs the whole export synchronously on the UI thread. Section order in the output is exactly
    ''' the order of the Write calls below, and the header is set before document.open() is called.
    ''' </summary>
    Private Sub ExportFisaInterviu()
        ' Declared outside the Try so the Catch can still reach and close the stream after a
        ' failure at any later step.
        Dim filestream As java.io.FileOutputStream = Nothing
        Try

            Dim document As Document = New Document()

            ' The output name is the folder, a backslash, the CADGENNO of the first Land row, then
            ' the extension. For example, folder C:\Export and CADGENNO 1234 give
            ' C:\Export\1234.rtf or C:\Export\1234.pdf. With no Land row, the index throws and the
            ' Catch shows the message.
            If rbRTF.Checked Then
                ' The writer is bound to the document before it is opened, so everything added
                ' later goes to this stream. java.io.FileOutputStream(String) replaces an existing
                ' file of the same name.
                filestream = New java.io.FileOutputStream(txtSource.Text + "\" + modMain._cgfile.Land(0).CADGENNO + ".rtf")
                RtfWriter2.getInstance(document, filestream)
            Else
                filestream = New java.io.FileOutputStream(txtSource.Text + "\" + modMain._cgfile.Land(0).CADGENNO + ".pdf")
                PdfWriter.getInstance(document, filestream)
            End If

            ' The Address row of the first land is found by its ADDRESSID. Taking (0) requires a
            ' match, and an empty result throws into the Catch.
            Dim addRow As CGXML.AddressRow = modMain._cgfile.Address.Select("ADDRESSID = " & modMain._cgfile.Land(0).ADDRESSID)(0)

            'Citirea judetului
            Dim _judetul As String = ""
            ' The header text is the NAME of the Admin nomenclator row whose SIRUTA equals the
            ' address's SIRSUP. If there is no such row, the header shows an empty name instead of
            ' failing.
            If modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & addRow.SIRSUP).Length > 0 Then
                _judetul = modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & addRow.SIRSUP)(0)("NAME")
            End If

            ' times.ttf must sit beside the executable. IDENTITY_H with EMBEDDED lets the font
            ' carry Unicode characters such as Romanian diacritics into the file. This must come
            ' before WriteHeader_3, which builds its font from bf.
            bf = BaseFont.createFont(Application.StartupPath + "\times.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

            ' The two False flags are passed on, but WriteHeader_3 builds its header from the
            ' CADGENNO and name text only.
            WriteHeader_3(modMain._cgfile.Land(0).CADGENNO, _judetul, document, False, False)
            document.open()

            ' The identification table comes first, right after opening, and is followed by the
            ' 25% progress step.
            WriteInfo_3(document)

            ' DoEvents lets the progress bar repaint, because the export blocks the UI thread
            ' until it finishes.
            pbExport.Value = 25 : Application.DoEvents()

            ' Land data, then permanent buildings.
            WritePartI_3(document)

            pbExport.Value = 50 : Application.DoEvents()

            ' Section 3, the owner table.
            WritePartII_2014(document)
            pbExport.Value = 75 : Application.DoEvents()

            ' The consent text and the declaration close the document body; both use their own
            ' fonts rather than bf.
            WriteTextPalicarea(document)

            WriteDeclaratie(document)
            ' An error while closing is passed on to the outer Catch, so neither the 100% progress
            ' nor the success message follows.
            Try
                If document.isOpen Then
                    document.close()
                End If
            Catch ex As System.Exception
                Throw
            End Try

            ' 100% is shown only after the document closed without error.
            pbExport.Value = 100 : Application.DoEvents()

            MsgBox("Exportul s-a realizat cu succes", MsgBoxStyle.Information, "Export fise interviu")

        Catch ex As Exception
            ' Closing the stream after a failure releases the file handle. Any error from close is
            ' swallowed so the message shown is the original one. The file may be left with
            ' partial content.
            If filestream IsNot Nothing Then
                Try
                    filestream.close()
                Catch
                End Try
            End If
            ' Shows only the exception text, so a missing Land, Address or Deed row appears as a
            ' generic indexing message.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the section 3 title in bold 9 pt, then the owner table in normal 9 pt.
    ''' </summary>
    Private Sub WritePartII_2014(ByVal document As Document)

        Dim _fontReport As New Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim _fontReportTitle As New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim _fontTable As New Font(bf, 9, iTextSharp.text.Font.NORMAL)

        Dim tpParagrafPF_PJ As New Paragraph("3. PROPRIETATEA / POSESIA", _fontReportTitle)
        tpParagrafPF_PJ.setAlignment("left")
        document.add(tpParagrafPF_PJ)

        WritePerson_2014(document, _fontTable)

    End Sub

    '''<summary> Writes information about the people. </summary>
    Private Sub WritePerson_2014(ByVal document As Document, ByVal _fontReport As Font)

        ' group all persons by same firstname, lastname and ID code and select first of group
        Dim _persons = modMain._cgfile.Person _
            .GroupBy(Function(p) New With {Key p.FIRSTNAME, Key p.LASTNAME, Key p.IDCODE}) _
            .Where(Function(grp) grp.Count > 0) _
            .ToList()
        ' Tabelul persoane
        Dim tabdate As New Table(5)
        ' Owner table with five columns. setWidths takes relative values summing to 90, so the
        ' name column gets 20/90 (about 22%) and the deed column 30/90 (about 33%). The header
        ' cells below must stay in this column order.
        tabdate.setBorderColor(Color.Black)
        tabdate.setBorderWidth(0)
        tabdate.setWidth(100.0F)
        Dim pdwidths() As Integer = {10, 20, 15, 30, 15}
        tabdate.setWidths(pdwidths)
        ' Autofill pads any incomplete last row with empty cells.
        tabdate.setAutoFillEmptyCells(True)
        tabdate.hasToFitPageTable()

        addcell(tabdate, "Nr. crt", Color.Transparent, 1, 0, "center", "center", _fontReport)
        addcell(tabdate, "Nume si prenume detinator/" & vbNewLine & "Denumire persoana juridica", Color.Transparent, 1, 0, "middle", "left", _fontReport)
        addcell(tabdate, "CNP/CUI", Color.Transparent, 1, 0, "center", "center", _fontReport)
        addcell(tabdate, "Nr. act de proprietate/posesie", Color.Transparent, 1, 0, "center", "center", _fontReport)
        addcell(tabdate, "Observatii", Color.Transparent, 1, 0, "center", "center", _fontReport)

        ' Row counter starting at 1, advanced once per distinct person group.
        Dim nr_crt As Integer = 1
        Dim Full_Name As String
        Dim NrAct As String
        ' Each group is one person. (0) takes only its first Person row, so if two rows share the
        ' name and IDCODE but differ in REGISTRATIONID or NOTES, only the first row's values reach
        ' the table.
        For k As Integer = 0 To _persons.Count() - 1

            addcell(tabdate, nr_crt, Color.Transparent, 1, 0, "center", "left", _fontReport)

            ' Joins the name parts and collapses the double spaces left by an empty part. For
            ' example, "POP", "" and "ION" join to "POP  ION", which becomes "POP ION".
            Full_Name = Replace(_persons(k)(0).LASTNAME & " " & _persons(k)(0).FATHERINITIAL & " " & _persons(k)(0).FIRSTNAME, "  ", " ")
            ' A second pass catches longer runs: three spaces become two after the first Replace
            ' and one after this one.
            addcell(tabdate, Replace(Full_Name, "  ", " "), Color.Transparent, 1, 0, "center", "left", _fontReport)

            addcell(tabdate, _persons(k)(0).IDCODE, Color.Transparent, 1, 0, "center", "left", _fontReport)
            ' Lists the deeds of this person's registration for the first land in land-book part
            ' 2; CitesteNrDataAct returns "-" when none is found.
            NrAct = CitesteNrDataAct(modMain._cgfile, modMain._cgfile.Land(0).LANDID, 0, _persons(k)(0).REGISTRATIONID, 2)
            addcell(tabdate, NrAct, Color.Transparent, 1, 0, "center", "center", _fontReport)

            ' The remarks cell is NOTES, "Defunct", or both joined by a comma. For example,
            ' "mostenitor" plus a true DEFUNCT gives "mostenitor, Defunct", and empty notes with a
            ' false DEFUNCT give an empty cell.
            Dim obs As String = ""
            obs = _persons(k)(0).NOTES
            Dim defunct As String = ""
            If Not _persons(k)(0).DEFUNCT = False Then
                If _persons(k)(0).DEFUNCT = True Then
                    defunct = "Defunct"
                End If
            End If
            If obs = "" Then
                obs = defunct
            ElseIf defunct <> "" Then
                obs = obs + ", " + defunct
            End If
            addcell(tabdate, obs, Color.Transparent, 1, 0, "center", "left", _fontReport)

            nr_crt = nr_crt + 1

        Next

        ' The table is added only after all rows are in, so it appears after the section 3 title.
        document.add(tabdate)

    End Sub

    '''<summary> Citeste nr si data actului de proprietate. </summary>
    Private Function CitesteNrDataAct(ByVal _cg As CGXML, ByVal LandID As Integer, ByVal BuildingID As Integer, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        ' "-" is both the result when nothing matches and the marker that no deed has been
        ' appended yet.
        Dim _text As String = "-"
        Dim LandRegistrations
        ' A non-zero LandID filters the links by land, otherwise by BuildingID. RegistrationID is
        ' pasted into IN (...) as text, so "5" gives "REGISTRATIONID IN (5)" and a comma list
        ' selects several registrations.
        If Not (LandID = 0) Then
            LandRegistrations = _cg.RegistrationXEntity.Select("LANDID = " & LandID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        Else
            LandRegistrations = _cg.RegistrationXEntity.Select("BUILDINGID = " & BuildingID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        End If
        Dim Registration As CGXML.RegistrationRow
        Dim Deed As CGXML.DeedRow
        Dim DeedDate As String
        If LandRegistrations.Length <> 0 Then

            For Each LandRegistration As CGXML.RegistrationXEntityRow In LandRegistrations
                ' Only registrations in the requested land-book part count; the same filter is
                ' evaluated again on the next line to fetch the row.
                If _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & LandRegistration.REGISTRATIONID).Length <> 0 Then
                    Registration = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & LandRegistration.REGISTRATIONID)(0)

                    ' A DEEDID of 0 means no deed is linked, and that registration adds nothing. A
                    ' non-zero DEEDID must exist in Deed, or the (0) index throws.
                    If Registration.DEEDID <> 0 Then
                        Deed = _cg.Deed.Select("DEEDID = " & Registration.DEEDID)(0)
                        DeedDate = ""
                        ' The date is added as "/dd.MM.yyyy" only when present. For example, deed
                        ' 123 dated 5 March 2014 plus an undated deed 77 give "123/05.03.2014,
                        ' 77".
                        If Not Deed.IsDEEDDATENull Then
                            DeedDate = "/" & Format(Deed.DEEDDATE, "dd.MM.yyyy")
                        End If
                        If _text = "-" Then
                            _text = Deed.DEEDNUMBER & DeedDate
                        Else
                            _text = _text & ", " & Deed.DEEDNUMBER & DeedDate
                        End If
                    End If

                End If
            Next
        End If
        Return _text
    End Function


    ''' <summary>
    ''' Fills a 7-column land table: a header row, then for each Land row a 7-cell data row followed
    ''' by a notes row. table1 must hold CGXML.LandRow rows because of the DirectCast calls below.
    ''' </summary>
    Private Sub WriteTableTeren_2014(ByVal tabletp As Table, ByVal table1 As DataTable, ByVal _fontTable As Font)
        ' The later setBorderWidth(0) overrides this one, so the table's own border width ends at
        ' 0.
        tabletp.setBorderWidth(1)
        tabletp.setBorderColor(Color.Black)
        tabletp.setBorderWidth(0)
        tabletp.setWidth(100.0F)
        tabletp.setAutoFillEmptyCells(True)

        addcell(tabletp, "Nr. Tarla/Strada", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Nr. Parcela/Nr postal", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Suprafata masurata", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Nr. CF", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Nr. cad/nr. top", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Imprejmuit/ Neimprejmuit (I/N)", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(tabletp, "Zona cooperativizata/ necooperativizata (Co/Nco)", Color.Transparent, 1, 0, "center", "center", _fontTable)

        Dim str_categfol As String
        For Each row As DataRow In table1.Rows

            Dim str_tarla As String = ""
            Dim str_parcela As String = ""
            Dim rowaddress As CGXML.AddressRow = modMain._cgfile.Address.Select("ADDRESSID = " & DirectCast(row, CGXML.LandRow).ADDRESSID)(0)
            Dim landstrada As String = ""
            Dim landnrpostal As String = ""
            Dim Intra_extra As String
            ' Street and postal number come from the land's own address, and only when it is
            ' intravilan.
            If rowaddress.INTRAVILAN Then
                Intra_extra = "Intravilan"
                ' A street type is lowercased and joined to the name, so "STRADA" and "Lalelelor"
                ' give "strada Lalelelor".
                If Not rowaddress("StreetType").ToString = "" Then
                    landstrada = LCase(rowaddress("StreetType").ToString) + " " + rowaddress("StreetName").ToString
                End If
                ' A postal number of "0" counts as missing, just like an empty one.
                If Not rowaddress("PostalNumber").ToString = "0" And Not rowaddress("PostalNumber").ToString = "" Then
                    landnrpostal = "nr. " + rowaddress("PostalNumber").ToString
                End If
            Else
                Intra_extra = "Extravilan"
            End If

            Dim landtable As DataTable = modMain._cgfile.Parcel
            Dim landstr_tarla As String = ""
            Dim landstr_parcela As String = ""
            ' Every parcel of this land adds "Tarla: x" and "Parcela: y", joined by "; ", with "-"
            ' for an empty or zero value. Parcels (12, 3) and (0, 4) give "Tarla: 12; Tarla: -"
            ' and "Parcela: 3; Parcela: 4". A land without parcels leaves both strings empty.
            For Each rowland As DataRow In landtable.Select("LANDID = " & DirectCast(row, CGXML.LandRow).LANDID)
                Dim landtarla As String = "-"
                Dim landparcela As String = "-"
                If Not rowland("LANDPLOTNO").ToString = "" And Not rowland("LANDPLOTNO").ToString = "0" Then
                    landtarla = rowland("LANDPLOTNO").ToString
                End If
                If Not rowland("Parcelno").ToString = "" And Not rowland("Parcelno").ToString = "0" Then
                    landparcela = rowland("Parcelno").ToString
                End If
                If landstr_tarla = "" Then
                    landstr_tarla = "Tarla: " & landtarla
                Else
                    landstr_tarla = landstr_tarla & "; Tarla: " & landtarla
                End If
                If landstr_parcela = "" Then
                    landstr_parcela = "Parcela: " & landparcela
                Else
                    landstr_parcela = landstr_parcela & "; Parcela: " & landparcela
                End If
                If str_categfol = "" Then
                    str_categfol = rowland("UseCategory").ToString
                Else
                    str_categfol = str_categfol & ", " & rowland("UseCategory").ToString
                End If
            Next
            ' The street and number from an intravilan address are put before the plot text, for
            ' example "strada Lalelelor/Tarla: 12" and "nr. 5/Parcela: 3".
            If landstrada = "" Then
                str_tarla = landstr_tarla
            Else
                str_tarla = landstrada & "/" & landstr_tarla
            End If
            If landnrpostal = "" Then
                str_parcela = landstr_parcela
            Else
                str_parcela = landnrpostal & "/" & landstr_parcela
            End If
            addcell(tabletp, str_tarla, Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(tabletp, str_parcela, Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(tabletp, DirectCast(row, CGXML.LandRow).MEASUREDAREA, Color.Transparent, 1, 0, "center", "center", _fontTable)
            ' The land-book cell has four cases, with PAPERLBNO "0" counted as missing. Both
            ' values give "PAPERLBNO / IE id", only the electronic id gives "IE id", only the
            ' paper number gives that number, and neither gives an empty cell. For example,
            ' PAPERLBNO "0" with e2identifier "5012" prints "IE 5012".
            If Not row("e2identifier").ToString = "" And Not RemoveZeroValues(row("PAPERLBNO").ToString) = "" Then
                addcell(tabletp, RemoveZeroValues(row("PAPERLBNO").ToString + " / IE " + row("e2identifier").ToString), Color.Transparent, 1, 0, "center", "center", _fontTable)
            ElseIf Not row("e2identifier").ToString = "" And RemoveZeroValues(row("PAPERLBNO").ToString) = "" Then
                addcell(tabletp, "IE " + row("e2identifier").ToString, Color.Transparent, 1, 0, "center", "center", _fontTable)
            ElseIf row("e2identifier").ToString = "" And Not RemoveZeroValues(row("PAPERLBNO").ToString) = "" Then
                addcell(tabletp, row("PAPERLBNO").ToString, Color.Transparent, 1, 0, "center", "center", _fontTable)
            Else
                addcell(tabletp, "", Color.Transparent, 1, 0, "center", "center", _fontTable)
            End If
            ' Zeros are blanked on each side of the slash, so PAPERCADNO 0 and TOPONO 45 print
            ' "/45", and two zeros print "/".
            addcell(tabletp, RemoveZeroValues(row("PAPERCADNO").ToString) & "/" & RemoveZeroValues(row("TOPONO").ToString), Color.Transparent, 1, 0, "center", "center", _fontTable)
            Dim ENCLOSED As String = row("ENCLOSED").ToString
            ' The text comparison also treats DBNull ("") and False as "N".
            If row("ENCLOSED").ToString = "True" Then
                addcell(tabletp, "I", Color.Transparent, 1, 0, "center", "center", _fontTable)
            Else
                addcell(tabletp, "N", Color.Transparent, 1, 0, "center", "center", _fontTable)
            End If

            ' Every land is marked "Co"; no field of the row decides this column.
            addcell(tabletp, "Co", Color.Transparent, 1, 0, "center", "center", _fontTable)

            ' The label cell plus a 6-column notes cell fill exactly the 7 columns, so each land's
            ' notes sit on their own row under its data.
            addcell_span(tabletp, "Observatii:", Color.White, 0, 0, "center", "center", 0, 0)
            Dim notes As String = row("NOTES").ToString
            addcell_span(tabletp, notes, Color.White, 0, 0, "left", "left", 0, 6)

        Next
        tabletp.setCellsFitPage(True)
    End Sub
    ''' <summary>
    ''' Only the exact string "0" is blanked; "00", " 0" and "0.0" pass through unchanged.
    ''' </summary>
    Private Function RemoveZeroValues(ByVal _value As String) As String
        If _value = "0" Then
            Return ""
        Else
            Return _value
        End If
    End Function

    ''' <summary>
    ''' Writes the "Date teren" heading and then the land table built from every row of
    ''' modMain._cgfile.Land.
    ''' </summary>
    Private Sub WriteTeren_2014(ByVal document As Document)

        Dim _fontTable As New Font(bf, 9, iTextSharp.text.Font.NORMAL)

        Dim paragr1 As New Paragraph("Date teren", _fontTable)
        paragr1.setAlignment("left")
        document.add(paragr1)


        Dim table1 As New DataTable
        table1.Columns.Add("col0")
        table1.Columns.Add("col1")
        table1.Columns.Add("col2")
        table1.Columns.Add("col3")
        table1.Columns.Add("col4")
        table1.Columns.Add("col5")
        table1.Columns.Add("col6")

        ' Seven columns, matching the seven header cells and the seven cells per land row written
        ' by WriteTableTeren_2014.
        Dim tabletp As New Table(7)
        table1 = modMain._cgfile.Land

        WriteTableTeren_2014(tabletp, table1, _fontTable)

        document.add(tabletp)

    End Sub

    'Citirea partii I
    Private Sub WritePartI_3(ByVal document As Document)

        Dim tabletp As New Table(10)
        Dim cell As Cell

        Dim _fontReport As New Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim _fontReportTitle As New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim _fontTable As New Font(bf, 9, iTextSharp.text.Font.NORMAL)

        Dim tabdate As New Table(1)

        cell = New Cell()

        tabdate.setWidth(100.0F)
        tabdate.setAutoFillEmptyCells(True)
        tabdate.hasToFitPageTable()
        tabdate.hasToFitPageCells()

        ' Land comes before buildings. The one-argument WriteConstructii_2014 overload is the one
        ' called here.
        WriteTeren_2014(document) 'Citirea datelor privitoare la teren
        WriteConstructii_2014(document) 'Citirea datelor privitoare la constructii
    End Sub
    '================ CITIRE PARTI din vechile formulare Primaria =====================

    'Write informations overview building
    Private Sub WriteConstructii_2014(ByVal landid As Integer, ByVal document As Document)
        Dim _fontReport As New Font(2, 12, iTextSharp.text.Font.BOLD)
        Dim _fontReportTitle As New Font(2, 9, iTextSharp.text.Font.BOLD)
        Dim _fontTable As New Font(2, 9, iTextSharp.text.Font.NORMAL)

        ' Section 2 heading and sub-heading, followed by the building table over every Building
        ' row.
        Dim paragr1 As New Paragraph("2. DATE CONSTRUCTII PERMANENTE", _fontReportTitle)
        paragr1.setAlignment("left")
        document.add(paragr1)

        Dim tabledata As DataTable = New DataTable()
        ' Eight columns, matching the eight header cells and eight cells per building written by
        ' WriteTableConstructii_2014.
        Dim _tabdate As New Table(8)

        'Completare datatable from building
        tabledata.Columns.Add("col0")
        tabledata.Columns.Add("col1")
        tabledata.Columns.Add("col2")
        tabledata.Columns.Add("col3")
        tabledata.Columns.Add("col4")
        tabledata.Columns.Add("col5")
        tabledata.Columns.Add("col6")
        tabledata.Columns.Add("col7")
        tabledata.Columns.Add("col8")

        'filling datatable
        tabledata = modMain._cgfile.Building

        Dim paragr2 As New Paragraph("Date constructii permanente:", _fontTable)
        paragr2.setAlignment("left")
        document.add(paragr2)

        WriteTableConstructii_2014(_tabdate, tabledata, _fontTable)

        document.add(_tabdate)
    End Sub
    ''' <summary>
    ''' Writes one 8-cell row per building, then a "Parti comune" block and an "Observatii" block
    ''' under the whole table. parti and observatii start with one empty slot, so an empty block
    ''' still prints one blank entry row. k and m count the filled slots.
    ''' </summary>
    Private Sub WriteTableConstructii_2014(ByVal _dtTemplate As Table, ByVal _dtConstructii As DataTable, ByVal _fontTable As Font)

        Dim dtParti As New DataTable
        Dim observatii(0) As String
        Dim parti(0) As String
        Dim k As Integer
        Dim m As Integer

        _dtTemplate.setBorderColor(Color.Black)
        _dtTemplate.setBorderWidth(0)
        _dtTemplate.setWidth(100.0F)
        _dtTemplate.setAutoFillEmptyCells(True)

        _dtTemplate.hasToFitPageTable()
        _dtTemplate.hasToFitPageCells()

        addcell(_dtTemplate, "Identificator constructie", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Cod grupa destinatie", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Nr. niveluri", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Constr cu acte (DA/NU)", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Constr condominiu (DA/NU)", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Nr bloc", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Nr Total UI", Color.Transparent, 1, 0, "center", "center", _fontTable)
        addcell(_dtTemplate, "Suprafata construita masurata", Color.Transparent, 1, 0, "center", "center", _fontTable)

        For Each row As DataRow In _dtConstructii.Rows
            Dim nrBloc As String
            Dim constrLegala As String

            ' Building labels are "C" plus BUILDNO, so BUILDNO 1 gives "C1", the same prefix used
            ' in the two blocks below.
            addcell(_dtTemplate, "C" & row("BUILDNO").ToString, Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(_dtTemplate, row("BuildingDestination").ToString, Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(_dtTemplate, RemoveZeroValues(row("LEVELSNO").ToString), Color.Transparent, 1, 0, "center", "center", _fontTable)

            If row("IsLegal").ToString = "True" Then
                constrLegala = "DA"
            Else
                constrLegala = "NU"
            End If

            ' "DA" when IUNO is non-empty and non-zero. For IUNO 12, this column shows "DA", the
            ' next one stays blank and "Nr Total UI" shows 12.
            If Not row("iuno").ToString = "" And Not row("iuno").ToString = "0" Then
                nrBloc = "DA"
            Else
                nrBloc = "NU"
            End If

            addcell(_dtTemplate, constrLegala, Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(_dtTemplate, nrBloc, Color.Transparent, 1, 0, "center", "center", _fontTable)

            addcell(_dtTemplate, RemoveZeroValues(""), Color.Transparent, 1, 0, "center", "center", _fontTable)
            addcell(_dtTemplate, RemoveZeroValues(row("IUNO").ToString), Color.Transparent, 1, 0, "center", "center", _fontTable)


            ' The measured-area column always shows "-".
            addcell(_dtTemplate, "-", Color.Transparent, 1, 0, "center", "center", _fontTable)

            'Citire parti comune/constructii
            If Not modMain._cgfile.BuildingCommonParts.Count = 0 Then
                dtParti = modMain._cgfile.BuildingCommonParts
            End If

            If dtParti.Rows.Count > 0 AndAlso dtParti.Select("BUILDINGID = " & row("BUILDINGID").ToString).Length > 0 Then
                ' ReDim Preserve grows the array to k+1 slots while keeping earlier entries; at k
                ' = 0 the size stays 1.
                ReDim Preserve parti(k)
                ' Joins every common part of this building. Parts "acoperis" and "scara" for
                ' building 1 become "C1: acoperis, scara".
                For Each rowP As DataRow In dtParti.Select("BUILDINGID = " & row("BUILDINGID").ToString)
                    If parti(k) = "" Then
                        parti(k) = rowP("COMMONPARTTYPE")
                    Else
                        parti(k) &= ", " & rowP("COMMONPARTTYPE")
                    End If
                Next
                If Not parti(k) = "" Then
                    parti(k) = "C" & row("BUILDNO") & ": " & parti(k)
                End If
                k += 1
            End If

            ' Only buildings with notes add an entry, for example "C2: anexa".
            If Not row("Notes").ToString = "" Then
                ReDim Preserve observatii(m)
                observatii(m) = "C" & row("BUILDNO") & ": " & row("Notes").ToString
                m += 1
            End If
        Next

        ' Row layout of the block: the label takes 1 column and the first entry takes 7. Each
        ' later entry follows a blank 1-column cell. The trailing 7-span finishes the last row and
        ' the 8-span adds a full blank spacer row. Two entries therefore give "Parti comune: |
        ' C1…", then " | C3…", then " | ", then a blank row.
        addcell_span(_dtTemplate, "Parti comune:", Color.White, 0, 0, "center", "center", 0, 0)
        For k = 0 To parti.Length - 1
            addcell_span(_dtTemplate, parti(k), Color.White, 0, 0, "left", "left", 0, 7)
            addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 0)
        Next
        addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 7)
        addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 8)

        addcell_span(_dtTemplate, "Observatii:", Color.White, 0, 0, "center", "center", 0, 0)
        For k = 0 To observatii.Length - 1
            addcell_span(_dtTemplate, observatii(k), Color.White, 0, 0, "left", "left", 0, 7)
            addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 0)
        Next
        addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 7)
        addcell_span(_dtTemplate, "", Color.White, 0, 0, "left", "left", 0, 8)

    End Sub
    ''' <summary>
    ''' Adds the personal-data consent text in italic 12 pt, preceded by two blank lines. As a
    ''' Phrase it continues the current text flow, which is why the line breaks are written into the
    ''' string.
    ''' </summary>
    Private Shared Sub WriteTextPalicarea(ByVal document As Document)

        Dim _fontDeclaratie As New Font(2, 12, iTextSharp.text.Font.ITALIC)
        Dim tpdecl As New Phrase(vbNewLine & vbNewLine & _
                                 "In aplicarea prevederilor art. 12 alin. (1) și (2) ale Legii nr. 677/2001 pentru protectia persoanelor cu privire la prelucrarea datelor cu caracter personal " + _
                                 "si libera circulatie a acestor date, titularul declara ca este de acord cu prelucrarea si publicarea datelor cu caracter personal colectate si prelucrate " + _
                                 "in cadrul procesului de inregistrare sistematica", _fontDeclaratie)
        document.add(tpdecl)
    End Sub
    ''' <summary>
    ''' Writes the owner's declaration: a bold title, a fill-in template with dotted blanks, and two
    ''' signature captions. Each Phrase starts with vbNewLine so it begins on a new line.
    ''' </summary>
    Private Shared Sub WriteDeclaratie(ByVal document As Document)

        Dim _fontReportTitle As New Font(2, 12, iTextSharp.text.Font.BOLD)
        Dim _fontTitle As New Font(2, 12, iTextSharp.text.Font.BOLD)
        Dim _fontDeclaratie As New Font(2, 12, iTextSharp.text.Font.NORMAL)

        Dim parag3 As New Phrase(vbNewLine + "Declaratia titularului dreptului de proprietate: ", _fontTitle)
        document.add(parag3)

        Dim parag4 As New Phrase(vbNewLine + "Subsemnatul.....................................domiciliat in .............................. posesor al CI seria ........ nr  .......... eliberat de ...........la data .................declar " + _
                                "ca sunt de acord cu inregistrarea in cartea funciara a dreptului de proprietate asupra imobilului cu ID nr. ................... reprezentand ................. cu " + _
                                "suprafata diminuata de ..... ha si cu amplasamentul stabilit conform intelegerii dintre proprietarii imobilelor din sectorul cadastral nr ......", _fontDeclaratie)
        document.add(parag4)

        ' No font is given, so this phrase uses iText's default font. Space(15) separates the two
        ' signature columns on the same lines.
        Dim tpsemnaturi As New Phrase(vbNewLine & vbNewLine & "     Posesor/Titular drept de proprietate" & Space(15) & _
                                      " Reprezentantul prestatorului" & vbNewLine & "     (nume si prenume, semnatura)" & Space(15) & "(nume si prenume, semnatura)")
        document.add(tpsemnaturi)
    End Sub

    ''' <summary>
    ''' Sets a page header such as "Teritoriu Administrativ: X   ID imobil: 1234". It needs bf to be
    ''' set first and must run before document.open(). The False argument to HeaderFooter means no
    ''' page number is appended.
    ''' </summary>
    Private Shared Sub WriteHeader_3(ByVal cadgen As String, ByVal uat As String, ByVal document As Document, ByVal confidentialitate As Boolean, ByVal afiseazaStampila As Boolean)

        Dim textfont As Font = New Font(bf, 10.0F, iTextSharp.text.Font.BOLD)

        Dim header As New HeaderFooter(New Paragraph("Teritoriu Administrativ: " + uat + "   ID imobil: " + cadgen, textfont), False)

        document.setHeader(header)

    End Sub
    ''' <summary>
    ''' Writes the centred "Anexa nr. 4" title and then a 2-column identification table built from
    ''' the Land rows.
    ''' </summary>
    Private Sub WriteInfo_3(ByVal document As Document)
        Dim parag1 As Paragraph
        Dim table1 As DataTable = New DataTable()

        Dim Font1 As New Font(2, 10, iTextSharp.text.Font.BOLD)
        parag1 = New Paragraph(vbNewLine + "Anexa nr. 4 – FISA DE DATE A IMOBILULUI", Font1)
        parag1.setAlignment("Center")
        document.add(parag1)

        table1.Columns.Add("col0")
        table1.Columns.Add("col1")

        table1 = modMain._cgfile.Land

        Dim tablet As New Table(2)
        table_teren(tablet, table1, Font1)

        document.add(tablet)
    End Sub
    ''' <summary>
    ''' For each Land row, writes three label/value pairs: UAT, cadastral sector and property ID.
    ''' The two widths in each pair add up to 100. Without Land rows it writes a blank form instead.
    ''' </summary>
    Private Sub table_teren(ByVal tablet As Table, ByVal table1 As DataTable, ByVal _fontTable As Font)

        tablet.setBorderWidth(0)
        tablet.setBorderColor(Color.White)
        tablet.setWidth(100.0F)
        tablet.setSpacing(0.0F)

        If table1.Rows.Count > 0 Then

            For Each row As DataRow In table1.Rows

                addcell(tablet, "UAT:", Color.White, 0, 7, "center", "left", _fontTable)
                Dim tpNumeUAT As String = ""
                ' The UAT name uses the same Admin lookup by SIRSUP as the page header. An address
                ' without a matching Admin row gives an empty name, but a missing Address row
                ' throws.
                Dim addRow As CGXML.AddressRow = modMain._cgfile.Address.Select("ADDRESSID = " & DirectCast(row, CGXML.LandRow).ADDRESSID)(0)
                If modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & addRow.SIRSUP).Length > 0 Then
                    tpNumeUAT = modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & addRow.SIRSUP)(0)("NAME")
                End If
                addcell(tablet, tpNumeUAT, Color.White, 0, 93, "center", "left", _fontTable)

                addcell(tablet, "Sector cadastral nr.:", Color.White, 0, 20, "center", "left", _fontTable)

                ' A sector of "-1" is shown blank, like an empty one.
                If row("CADSECTOR").ToString = "" Or row("CADSECTOR").ToString = "-1" Then
                    addcell(tablet, "", Color.White, 0, 80, "center", "left", _fontTable)
                Else
                    addcell(tablet, row("CADSECTOR").ToString, Color.White, 0, 80, "center", "left", _fontTable)
                End If

                addcell(tablet, "ID Imobil:", Color.White, 0, 10, "center", "left", _fontTable)
                addcell(tablet, row("CadGenNo").ToString, Color.White, 0, 90, "center", "left", _fontTable)

            Next

        Else
            ' The blank form lists ID Imobil first, unlike the filled rows, and adds address and
            ' cooperativised-zone lines.
            addcell(tablet, "ID Imobil:", Color.White, 0, 10, "center", "left", _fontTable)
            addcell(tablet, "", Color.White, 0, 90, "center", "left", _fontTable)

            addcell(tablet, "UAT:", Color.White, 0, 7, "center", "left", _fontTable)
            addcell(tablet, "", Color.White, 0, 93, "center", "left", _fontTable)

            addcell(tablet, "Sector cadastral nr.:", Color.White, 0, 20, "center", "left", _fontTable)
            addcell(tablet, "", Color.White, 0, 80, "center", "left", _fontTable)

            addcell(tablet, "Adresa imobil:", Color.White, 0, 15, "center", "left", _fontTable)
            addcell(tablet, "_________________", Color.White, 0, 85, "center", "left", _fontTable)

            addcell(tablet, "Zonă cooperativizată/Necooperativizată (Co/NCo)", Color.White, 0, 85, "center", "left", _fontTable)
        End If

    End Sub

    ''' <summary>
    ''' Builds one bordered cell holding a Paragraph in the given font. Line leading is 1 for RTF
    ''' output and 10 for PDF. Content is always vertically centred, and horizontal alignment is
    ''' taken from the string argument.
    ''' </summary>
    Private Sub addcell(ByVal _desttable As Table, ByVal _text As String, ByVal _bordercolor As System.Drawing.Color, ByVal _borderwidth As Single, ByVal _cellwidth As String, ByVal _verticalalign As String, ByVal _horizontalalign As String, ByVal _fontCell As Font)

        Dim idnumar As Paragraph = New Paragraph(_text, _fontCell)
        If rbRTF.Checked Then
            idnumar.setLeading(1.0)
        Else
            idnumar.setLeading(10.0)
        End If

        Dim cell10 As Cell = New Cell()
        idnumar.setAlignment(_horizontalalign)
        cell10.addElement(idnumar)
        cell10.setUseDescender(True)
        cell10.setBorderWidth(_borderwidth)
        ' A width of 0 leaves the cell at its default width; any other value is passed to setWidth
        ' as text.
        If Not _cellwidth = 0.0 Then
            cell10.setWidth(_cellwidth)
        End If
        cell10.setHorizontalAlignment(_horizontalalign)
        cell10.setVerticalAlignment(Element.ALIGN_MIDDLE)

        ' Color.Transparent means the border keeps its default colour.
        If _bordercolor <> Color.Transparent Then
            cell10.setBorderColor(_bordercolor)
        End If
        _desttable.addCell(cell10)
    End Sub
    ''' <summary>
    ''' Builds a cell in fixed Times-Roman 9 pt from FontFactory rather than bf, aligned to the top.
    ''' A row span or column span of 0 leaves the default of one.
    ''' </summary>
    Private Shared Sub addcell_span(ByVal _desttable As Table, ByVal _text As String, ByVal _bordercolor As System.Drawing.Color, ByVal _borderwidth As Single, ByVal _cellwidth As String, ByVal _verticalalign As String, ByVal _horizontalalign As String, ByVal _rospan As Integer, ByVal _colspan As Integer)

        Dim cell10 As Cell = New Cell(New Phrase(_text, FontFactory.getFont("Times-Roman", 9)))
        cell10.setBorderWidth(_borderwidth)
        If Not _colspan = 0 Then
            cell10.setColspan(_colspan)
        End If
        If Not _rospan = 0 Then
            cell10.setRowspan(_rospan)
        End If
        If Not _cellwidth = 0.0 Then
            cell10.setWidth(_cellwidth)
        End If

        cell10.setHorizontalAlignment(_horizontalalign)
        cell10.setVerticalAlignment(Element.ALIGN_TOP)
        If _bordercolor <> Color.Transparent Then
            cell10.setBorderColor(_bordercolor)
        End If

        _desttable.addCell(cell10)

    End Sub

    '''<summary> Returns a string with information about the given address. </summary>
    Public Shared Function ReadAddress(ByVal address As CGXML.AddressRow) As String
        ' A missing row yields an empty string rather than an error.
        If address Is Nothing Then
            ReadAddress = ""
            Exit Function
        End If
        Dim _text As String = ""
        Try
            'read directly from the nomenclator
            If Not address.SIRSUP.Length = 0 Then
                ' The Admin row's second column is looked up as SIRUTA in the County table, and
                ' that row's third column follows "judet". The Admin NAME becomes the UAT.
                If modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRSUP).Length > 0 Then
                    _text = "judet " & modMain._nomenclator.Tables("County").Select("SIRUTA=" & modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRSUP)(0)(1))(0)(2) & ", UAT " & _
                              modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRSUP)(0)("NAME")
                ElseIf modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRUTA).Length > 0 Then 'this is just a patch
                    _text = "judet " & modMain._nomenclator.Tables("County").Select("SIRUTA=" & modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRUTA)(0)(1))(0)(2) & ", UAT " & modMain._nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRUTA)(0)("NAME")
                    address.SIRSUP = address.SIRUTA
                Else
                    ' If neither code matches, the mismatch notice is returned alone and no other
                    ' address part is added.
                    _text = "Nomenclatorul folosit la crearea acestui CGXML nu mai corespunde cu noile nomenclatoare privind SIRUTA localitatilor si unitatilor teritorial administrative."
                    ReadAddress = _text
                    Exit Function
                End If
                ' The locality name is added only for intravilan addresses.
                If address.INTRAVILAN Then
                    _text &= ", localitate " & modMain._nomenclator.Tables("Locality").Select("SIRUTA=" & address.SIRUTA)(0)("NAME")
                End If
                ' Each non-empty part is appended in a fixed order with its prefix, for example
                ' "judet X, UAT Y, localitate Z, strada Lalelelor, nr. 5, bl. A2, ap. 7".
                If Not address.DISTRICTTYPE = "" Then
                    _text = _text & ", " & LCase(address.DISTRICTTYPE) & " " & address.DISTRICTNAME
                End If
                If Not address.STREETTYPE = "" Then
                    _text = _text & ", " & LCase(address.STREETTYPE) & " " & address.STREETNAME
                End If
                If Not address.POSTALNUMBER = "" Then
                    _text = _text & ", nr. " & address.POSTALNUMBER
                End If
                If Not address.ZIPCODE = "" Then
                    _text = _text & ", Cod postal " & address.ZIPCODE
                End If
                ' SECTION is the only part checked for null before use; blank or whitespace-only
                ' text is also skipped.
                If Not address.IsSECTIONNull AndAlso Not address.SECTION.Trim = "" Then
                    _text = _text & ", tronson " & address.SECTION
                End If
                If Not address.BLOCK = "" Then
                    _text = _text & ", bl. " & address.BLOCK
                End If
                If Not address.ENTRY = "" Then
                    _text = _text & ", sc. " & address.ENTRY
                End If
                If Not address.FLOOR = "" Then
                    _text = _text & ", et. " & address.FLOOR
                End If
                If Not address.APNO = "" Then
                    _text = _text & ", ap. " & address.APNO
                End If
                If Not address.DESCRIPTION = "" Then
                    _text = _text & ", (" & address.DESCRIPTION & ")"
                End If
            Else
                If Not address.DESCRIPTION = "" Then
                    _text &= address.DESCRIPTION
                End If
            End If
            ReadAddress = _text
        Catch ex As Exception
            ' Any exception inside, such as a failed (0) index on a nomenclator lookup, makes the
            ' whole result "EROARE ADRESA".
            ReadAddress = "EROARE ADRESA"
        End Try
    End Function
    ''' <summary>
    ''' Writes the section 2 heading, the "Date constructii permanente:" line and the building table
    ''' over all Building rows.
    ''' </summary>
    Private Sub WriteConstructii_2014(ByVal document As Document)
        Dim _fontReport As New Font(2, 12, iTextSharp.text.Font.BOLD)
        Dim _fontReportTitle As New Font(2, 9, iTextSharp.text.Font.BOLD)
        Dim _fontTable As New Font(2, 9, iTextSharp.text.Font.NORMAL)

        Dim paragr1 As New Paragraph("2. DATE CONSTRUCTII PERMANENTE", _fontReportTitle)
        paragr1.setAlignment("left")
        document.add(paragr1)

        Dim tabledata As DataTable = New DataTable()
        ' Eight columns to match the eight cells per building written by
        ' WriteTableConstructii_2014.
        Dim _tabdate As New Table(8)

        'Completare datatable from building
        tabledata.Columns.Add("col0")
        tabledata.Columns.Add("col1")
        tabledata.Columns.Add("col2")
        tabledata.Columns.Add("col3")
        tabledata.Columns.Add("col4")
        tabledata.Columns.Add("col5")
        tabledata.Columns.Add("col6")
        tabledata.Columns.Add("col7")
        tabledata.Columns.Add("col8")


        'filling datatable
        tabledata = modMain._cgfile.Building

        Dim paragr2 As New Paragraph("Date constructii permanente:", _fontTable)
        paragr2.setAlignment("left")
        document.add(paragr2)

        ' The table is filled completely before it is added, so the common-parts and notes blocks
        ' end up inside it.
        WriteTableConstructii_2014(_tabdate, tabledata, _fontTable)

        document.add(_tabdate)

    End Sub

End Class
