' Builds an alphabetical owner index from every CGXML file in a chosen folder and writes it there
' as OPIS.rtf or OPIS.pdf. btnStart_Click checks the folder, then ExportIndexAlfabetic loads each
' file, validates it through CheckValid, and collects one row per person into an in-memory
' DataTable. That table is sorted by name and rendered as a landscape A4 table, one addcell call
' per cell. ReadAddress turns an address row into text using the shared _nomenclator lookup
' tables. The county and UAT shown in the heading come only from the first file read.
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.rtf

Public Class frmIndexAlfabetic

    ''' <summary>
    ''' Shared font, recreated on each export from times.ttf in the application folder. It uses
    ''' IDENTITY_H encoding and is embedded, so the Romanian diacritics in the fixed texts can be
    ''' drawn.
    ''' </summary>
    Private Shared bf As BaseFont


    ''' <summary>
    ''' The chosen folder is both the place where CGXML files are read and the place where OPIS.rtf
    ''' or OPIS.pdf is written.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim folderBrowser As New FolderBrowserDialog
        If folderBrowser.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtSource.Text = folderBrowser.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Stops before any file work if the path is empty or does not exist, so ExportIndexAlfabetic
    ''' can assume a valid folder.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If txtSource.Text = "" Then
            MsgBox("Selectati locatia unde doriti sa exportati opisul, apoi incercati din nou!", vbInformation, "Export OPIS")
            Exit Sub
        End If
        If Not IO.Directory.Exists(txtSource.Text) Then
            MsgBox("Calea pentru export este gresita!", vbInformation, "Export OPIS")
            Exit Sub
        End If
        ExportIndexAlfabetic()
    End Sub

    ''' <summary>
    ''' Exporta indexul alfabetic
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExportIndexAlfabetic()

        ' Only files with the CGXML extension directly in the folder are read. Subfolders are not
        ' searched.
        Dim fileCG() As String = IO.Directory.GetFiles(txtSource.Text & "\", "*.CGXML")
        If fileCG.Length = 0 Then
            MsgBox("Nu exista nici un fisier CGXML in folder-ul selectat")
            Exit Sub
        End If
        ' Working table with one row per person per file. All columns hold untyped values, so the
        ' numeric and boolean fields are converted again when the cells are written.
        Dim tblIndex As New DataTable
        Dim dCol01 As New DataColumn("nume")
        Dim dCol03 As New DataColumn("cad_sector")
        Dim dcol04 As New DataColumn("cadgenno")
        Dim dcol05 As New DataColumn("idcode")
        Dim dcol06 As New DataColumn("measuredArea")
        Dim dcol07 As New DataColumn("comments")
        Dim dcol08 As New DataColumn("legalArea")
        Dim dcolImmovableID As New DataColumn("immovableid")
        Dim dcoladdress As New DataColumn("Address")
        Dim dcolDefunct As New DataColumn("DEFUNCT")
        Dim dcolIdentified As New DataColumn("IDENTIFIED")
        tblIndex.Columns.Add(dCol01)
        tblIndex.Columns.Add(dCol03)
        tblIndex.Columns.Add(dcol04)
        tblIndex.Columns.Add(dcol05)
        tblIndex.Columns.Add(dcol06)
        tblIndex.Columns.Add(dcol07)
        tblIndex.Columns.Add(dcol08)
        tblIndex.Columns.Add(dcolImmovableID)
        tblIndex.Columns.Add(dcoladdress)
        tblIndex.Columns.Add(dcolDefunct)
        tblIndex.Columns.Add(dcolIdentified)

        ' County and UAT names for the heading. They stay empty until the first file fills them,
        ' so later files never change them.
        Dim idx_judet As String = ""
        Dim idx_uat As String = ""
        For i As Integer = 0 To fileCG.Length - 1
            Dim fisierCG As New CGXML
            ' Constraints are switched off so ReadXml can load a file that breaks the typed
            ' dataset's rules. Structural checking is left to CheckValid.
            fisierCG.EnforceConstraints = False
            fisierCG.ReadXml(fileCG(i))
            ' The first invalid file ends the whole export, and no output file is created for any
            ' of the files.
            If Not CheckValid(fisierCG) Then
                Exit Sub
            End If


            If idx_judet = "" Then
                ' The parcel's address is found by the ADDRESSID of the first Land row. The code
                ' needs at least one Land row and a matching Address row, otherwise the (0) index
                ' throws.
                Dim tmp As CGXML.AddressRow = CType(fisierCG.Address.Select("ADDRESSID = " & fisierCG.Land(0).ADDRESSID)(0), CGXML.AddressRow)
                ' The Admin row is found by ADMINISTRATIVEUNITID equal to SIRSUP, and its column 1
                ' is used as the COUNTYID key. The county name is taken from column 2 of the
                ' County row.
                idx_judet = modMain._nomenclator.Tables!County.Select("COUNTYID=" & modMain._nomenclator.Tables!Admin.Select("ADMINISTRATIVEUNITID=" & tmp.SIRSUP)(0)(1))(0)(2)
                idx_uat = modMain._nomenclator.Tables!Admin.Select("SIRUTA=" & tmp.SIRSUP)(0)("NAME")
            End If


            ' Every person in a file gets the parcel data of that file's first Land row. A file
            ' with three persons therefore adds three rows that share the same sector, number,
            ' areas and address.
            For Each proprietar As CGXML.PersonRow In fisierCG.Person.Rows
                Dim rIndex As DataRow
                rIndex = tblIndex.NewRow

                ' The name is stored as last name, a space, then first name. The later sort and
                ' upper-casing work on this text.
                rIndex("nume") = proprietar.LASTNAME + " " + proprietar.FIRSTNAME
                rIndex("cad_sector") = fisierCG.Land(0).CADSECTOR
                rIndex("cadgenno") = fisierCG.Land(0).CADGENNO
                rIndex("idcode") = proprietar.IDCODE
                rIndex("measuredArea") = fisierCG.Land(0).MEASUREDAREA
                rIndex("comments") = proprietar.NOTES
                rIndex("legalArea") = fisierCG.Land(0).PARCELLEGALAREA
                rIndex("immovableid") = fisierCG.Land(0).LANDID
                rIndex("DEFUNCT") = proprietar.DEFUNCT
                rIndex("IDENTIFIED") = proprietar.IDENTIFIED
                Dim tmp As CGXML.AddressRow = CType(fisierCG.Address.Select("ADDRESSID = " & fisierCG.Land(0).ADDRESSID)(0), CGXML.AddressRow)
                ' The address text is computed once per person, and it repeats for each person of
                ' the same file.
                rIndex("Address") = ReadAddress(tmp)
                tblIndex.Rows.Add(rIndex)


            Next

        Next
        ' Files with no persons add nothing. If no rows are collected at all, no document is
        ' created.
        If tblIndex.Rows.Count = 0 Then
            MsgBox("Nu exista nici un proprietar in fisierele CGXML din folder-ul selectat")
            Exit Sub
        End If
        ' A4 page turned to landscape to fit the ten columns.
        Dim doc As New Document(PageSize.A4.rotate())
        Dim writer As java.io.FileOutputStream = Nothing
        Try
            ' The radio button picks the writer. Both writers attach to the same document and
            ' stream, so the rest of the code is shared by the two formats.
            If rbRTF.Checked Then
                writer = New java.io.FileOutputStream(txtSource.Text & "\OPIS.rtf")
                Dim writerrtf As RtfWriter2 = RtfWriter2.getInstance(doc, writer)
            Else
                writer = New java.io.FileOutputStream(txtSource.Text & "\OPIS.pdf")
                Dim writerpdf As PdfWriter
                writerpdf = PdfWriter.getInstance(doc, writer)
            End If

            ' The font file must be present in the startup folder. If it is missing, the Finally
            ' block closes the stream and the exception leaves this method.
            bf = BaseFont.createFont(Application.StartupPath & "\times.ttf", BaseFont.IDENTITY_H, True)

            Dim boldtitle As Font = New Font(bf, 12, iTextSharp.text.Font.BOLD)
            Dim TitleFont As Font = New Font(bf, 15, iTextSharp.text.Font.BOLD)
            Dim fontCell As Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
            Dim p As Paragraph
            p = New Paragraph("", fontCell)

            Dim PaInfo As String
            p.setAlignment("Right")
            PaInfo = ""
            ' The footer text is built from the form's UAT, sector and year boxes, not from the
            ' values read from the files.
            PaInfo = PaInfo + "Inregistrare sistematica UAT " + txtUAT.Text.ToString() + ", Sectorul cadastral " + txtSectorul.Text + ", Anul " + txtAnul.Text
            p.add(PaInfo)
            If (Not ((PaInfo) = "")) Then
                ' The footer is attached before doc.open so it is in place from the first page.
                ' The True argument adds the page number after the text.
                Dim hf As New HeaderFooter(DirectCast(p, Phrase), True)
                hf.setAlignment(Element.ALIGN_RIGHT)
                doc.setFooter(hf)
            End If

            doc.open()
            Dim TitlePara As New Paragraph("Opisul alfabetic al titularilor drepturilor reale de proprietate, al posesorilor si al altor detinători", TitleFont)

            TitlePara.setAlignment("center")
            doc.add(TitlePara)

            Dim ParaJudet As New Paragraph("Judetul " & idx_judet, boldtitle)
            ParaJudet.setAlignment("left")
            doc.add(ParaJudet)

            Dim ParaUAT As New Paragraph("UAT " & idx_uat, boldtitle)
            ParaUAT.setAlignment("left")
            doc.add(ParaUAT)


            ' Ten columns. The relative widths below add up to 100 and the table spans 100% of the
            ' page width.
            Dim table As Table = New Table(10)

            Dim widths() As Integer = {5, 17, 8, 6, 4, 4, 35, 6, 5, 10}
            Dim tw As Integer() = widths
            table.setBorderWidth(1)
            table.setBorderColor(System.Drawing.Color.Black)
            table.setBorderWidth(0)
            table.setWidths(tw)
            table.setWidth(100)
            table.setAutoFillEmptyCells(True)
            table.hasToFitPageTable()
            table.hasToFitPageCells()
            ' Row 0 is marked as the header, and it holds the ten captions added next.
            table.setLastHeaderRow(0)


            addcell(table, "Nr. crt.", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Nume/denumire detinător", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Data nasterii/CUI", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Identificator", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Plansa", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Sector cadastral", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Adresa imobilului", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Suprafata în proprietate (mp)", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Suprafata în posesie", Color.Transparent, 1, 0, "center", "center", fontCell)
            addcell(table, "Observatii detinător", Color.Transparent, 1, 0, "center", "center", fontCell)
            ' Rows are sorted on the stored name text, before the upper-casing below. At least one
            ' person row exists here.
            Dim tableIndex As DataTable = tblIndex.Select("", "nume").CopyToDataTable

            For j As Integer = 0 To tableIndex.Rows.Count - 1
                ' Row numbers start at 1 and follow the sorted order.
                addcell(table, j + 1, Color.Transparent, 1, 0, "center", "center", fontCell)

                ' The name is printed in upper case, and each pair of adjacent spaces becomes one
                ' space.
                addcell(table, Replace(tableIndex.Rows(j)("Nume").ToString.ToUpper, "  ", " "), Color.Transparent, 1, 0, "center", "center", fontCell)
                ' Only 13-character codes other than all zeros or all nines are reshaped. Any
                ' other code is printed as stored.
                If tableIndex.Rows(j)("idCode").ToString <> "0000000000000" And tableIndex.Rows(j)("idCode").ToString <> "9999999999999" And tableIndex.Rows(j)("idCode").ToString.Length = 13 Then
                    ' Digits are taken by position. For the code 1234567890123, zi becomes 23, an
                    ' becomes 45 and luna becomes 67. A leading 1 or 2 then gives 67.45.1923, and
                    ' any other leading digit gives 67.45.2023.
                    Dim an As String = Mid(tableIndex.Rows(j)("idCode").ToString, 4, 2)
                    Dim luna As String = Mid(tableIndex.Rows(j)("idCode").ToString, 6, 2)
                    Dim zi As String = Mid(tableIndex.Rows(j)("idCode").ToString, 2, 2)
                    If tableIndex.Rows(j)("idCode").ToString.StartsWith("1") Or tableIndex.Rows(j)("idCode").ToString.StartsWith("2") Then
                        addcell(table, luna + "." + an + ".19" + zi, Color.Transparent, 1, 0, "center", "center", fontCell)
                    Else
                        addcell(table, luna + "." + an + ".20" + zi, Color.Transparent, 1, 0, "center", "center", fontCell)
                    End If

                Else
                    addcell(table, tableIndex.Rows(j)("idCode").ToString, Color.Transparent, 1, 0, "center", "center", fontCell)
                End If
                addcell(table, tableIndex.Rows(j)("cadgenno").ToString, Color.Transparent, 1, 0, "center", "center", fontCell)


                ' The Plansa column is always written as an empty cell.
                addcell(table, "", Color.Transparent, 1, 0, "center", "center", fontCell)
                addcell(table, tableIndex.Rows(j)("cad_sector").ToString, Color.Transparent, 1, 0, "center", "center", fontCell)
                Dim Address As String = CStr(tableIndex.Rows(j)("Address"))
                addcell(table, Address, Color.Transparent, 1, 0, "center", "center", fontCell)

                ' The possession column is filled only when both areas are nonzero and the measured
                ' area is larger. For example, measured 1250 and legal 1000 gives 1000 in ownership
                ' and 250 in possession. Otherwise ownership holds the measured area and the
                ' possession cell stays blank.
                Dim inPosesie As Boolean = tableIndex.Rows(j)("measuredarea").ToString <> 0 And tableIndex.Rows(j)("legalarea").ToString <> 0 AndAlso CDbl(tableIndex.Rows(j)("measuredarea").ToString) > CDbl(tableIndex.Rows(j)("legalarea").ToString)
                ' This column shows the legal area when the possession column is used, and the
                ' measured area otherwise.
                addcell(table, tableIndex.Rows(j)(If(inPosesie, "legalarea", "measuredarea")).ToString, Color.Transparent, 1, 0, "center", "center", fontCell)

                If inPosesie Then
                    addcell(table, (CDec(tableIndex.Rows(j)("measuredarea").ToString) - CDec(tableIndex.Rows(j)("legalarea").ToString)).ToString, Color.Transparent, 1, 0, "center", "center", fontCell)
                Else
                    addcell(table, "", Color.Transparent, 1, 0, "center", "center", fontCell)
                End If
                ' The deceased flag is checked first, so a person who is both deceased and
                ' unidentified is marked only as deceased.
                If tableIndex.Rows(j)("defunct") = True Then
                    addcell(table, "Proprietar decedat", Color.Transparent, 1, 0, "center", "center", fontCell)
                ElseIf tableIndex.Rows(j)("identified") = False Then
                    addcell(table, "Proprietar neidentificat", Color.Transparent, 1, 0, "center", "center", fontCell)
                Else
                    addcell(table, "", Color.Transparent, 1, 0, "center", "center", fontCell)
                End If
                ' Progress is the share of rows written. For 3 rows the bar moves to 33, 67 and
                ' 100. DoEvents lets the form repaint during the loop.
                pbExport.Value = CInt((j + 1) * 100 / tableIndex.Rows.Count)
                Application.DoEvents()
            Next
            ' The table is added only after all rows are built. doc.close then writes out the
            ' document before the Finally block closes the stream.
            doc.add(table)
            doc.close()
        Finally
            If writer IsNot Nothing Then writer.close()
        End Try
        ' The success message appears only if no exception left the Try block.
        MsgBox("Exportul s-a realizat cu succes", vbInformation + vbOKOnly, "Export index alfabetic")
    End Sub

    ''' <summary>
    ''' Runs the save validation of frmSalvare on the loaded dataset. On failure it names the file,
    ''' shows that form modally so the problems can be seen, sets this form's DialogResult to Abort
    ''' and returns False.
    ''' </summary>
    Private Function CheckValid(ByVal _fisierCG As CGXML) As Boolean
        Dim frmVerifica As New frmSalvare()
        frmVerifica.CGFILE = _fisierCG
        frmVerifica.Owner = Me

        If frmVerifica.ValidateforSave = False Then
            MsgBox("Fisierul " & _fisierCG.FileDescription(0).FILENAME & " este incorect din punct de vedere al structurii", MsgBoxStyle.Information, "Verificare fisiere")
            frmVerifica.ShowDialog(Me)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Builds one address line from a CGXML address row. Any exception during the lookups or the
    ''' field reads returns the fixed text EROARE ADRESA.
    ''' </summary>
    Public Shared Function ReadAddress(ByVal address As CGXML.AddressRow) As String
        Dim readAdrStr As String

        If address Is Nothing Then
            Return ""
        Else
            'verificam daca avem UAT in informatii privind adresa... ca exemplu in Dolj unele cladiri nu mai sufera modificari, insa apartinand unor UAT-uri desfintate
            readAdrStr = ""
            Try
                ' An empty SIRSUP skips the county, UAT and all detail fields, and only the
                ' description is returned.
                If address.SIRSUP.Length <> 0 Then
                    ' Both the UAT and the county are looked up by SIRUTA. Column 1 of the Admin
                    ' row is the key into County, and column 2 of the County row is the county
                    ' name.
                    If _nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRSUP).Length > 0 Then
                        readAdrStr = "judet " & _nomenclator.Tables("County").Select("SIRUTA=" & modMain._nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRSUP)(0)(1))(0)(2) & ", UAT " & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRSUP)(0)("NAME")
                    Else
                        If _nomenclator.Tables("Admin").Select("SIRUTA=" & address.SIRUTA).Length > 0 Then
                            readAdrStr = "judet " & _nomenclator.Tables("County").Select("SIRUTA=" & modMain._nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRUTA)(0)(1))(0)(2) & ", UAT " & _nomenclator.Tables("Admin").Select("SIRUTA=" + address.SIRUTA)(0)("NAME")
                            ' When only SIRUTA matches, the row's SIRSUP is overwritten with
                            ' SIRUTA. This changes the caller's dataset row, not a copy.
                            address.SIRSUP = address.SIRUTA
                        Else
                            readAdrStr = "Nomenclatorul folosit la crearea acestui CGXML nu mai corespunde cu noile nomenclatoare privind SIRUTA localitatilor si unitatilor teritorial administrative."
                            ' When neither code is in the nomenclator, the message is returned
                            ' alone and no other address parts are added.
                            ReadAddress = readAdrStr
                            Exit Function
                        End If

                    End If
                    '            ''verificam daca este sin intravilan
                    If address.INTRAVILAN Then
                        ' The locality name is added only for intravilan addresses and is looked
                        ' up by SIRUTA.
                        readAdrStr = readAdrStr + ", localitate " & _nomenclator.Tables("Locality").Select("SIRUTA=" + address.SIRUTA)(0)("NAME")
                        ''        ''verificam daca tipul districtului (sat sau cartier) este gol
                    End If
                    If Not address.IsNull("DISTRICTTYPE") AndAlso address.DISTRICTTYPE <> "" Then
                        ' Types are lower-cased before the name. For example, type SAT with name X
                        ' adds ", sat X".
                        readAdrStr = readAdrStr + ", " + LCase(address.DISTRICTTYPE) + " " + address.DISTRICTNAME
                    End If
                    ''        ''verificam daca tipul strazii este gol
                    If Not address.IsNull("STREETTYPE") AndAlso address.STREETTYPE <> "" Then
                        readAdrStr = readAdrStr + ", " + LCase(address.STREETTYPE) + " " + address.STREETNAME
                    End If
                    If Not address.IsNull("POSTALNUMBER") AndAlso address.POSTALNUMBER <> "" Then
                        readAdrStr = readAdrStr + ", nr. " + address.POSTALNUMBER
                    End If
                    If Not address.IsNull("ZIPCODE") AndAlso address.ZIPCODE <> "" Then
                        readAdrStr = readAdrStr + ", Cod postal " + address.ZIPCODE
                    End If
                    ' Optional fields are checked for null first. A null in any other field
                    ' falls into the catch.
                    If Not address.IsSECTIONNull AndAlso address.SECTION.Trim() <> "" Then
                        readAdrStr = readAdrStr + ", tronson " + address.SECTION
                    End If
                    If Not address.IsNull("BLOCK") AndAlso address.BLOCK <> "" Then
                        readAdrStr = readAdrStr + ", bl. " + address.BLOCK
                    End If
                    If Not address.IsNull("ENTRY") AndAlso address.ENTRY <> "" Then
                        readAdrStr = readAdrStr + ", sc. " + address.ENTRY
                    End If
                    If Not address.IsNull("FLOOR") AndAlso address.FLOOR <> "" Then
                        readAdrStr = readAdrStr + ", et. " + address.FLOOR
                    End If
                    If Not address.IsNull("APNO") AndAlso address.APNO <> "" Then
                        readAdrStr = readAdrStr + ", ap. " + address.APNO
                    End If
                    ''        ''verificam daca avem o descriere suplimentara
                    If Not address.IsNull("DESCRIPTION") AndAlso address.DESCRIPTION <> "" Then
                        readAdrStr = readAdrStr + ", (" + address.DESCRIPTION + ")"
                    End If
                Else
                    If Not address.IsNull("DESCRIPTION") AndAlso address.DESCRIPTION <> "" Then
                        readAdrStr = readAdrStr + address.DESCRIPTION
                    End If
                End If

                Return readAdrStr
            Catch ex As Exception
                Return "EROARE ADRESA"
            End Try
        End If
    End Function

    ''' <summary>
    ''' Adds one text cell to the table. Vertical alignment is always middle. A border color is set
    ''' only when it is not Transparent, and a width is set only when the width text is nonzero.
    ''' </summary>
    Private Sub addcell(ByVal _desttable As Table, ByVal _text As String, _
                       ByVal _bordercolor As Color, ByVal _borderwidth As Single, _
                       ByVal _cellwidth As String, ByVal _verticalalign As String, ByVal _horizontalalign As String, _
                       ByVal _fontCell As iTextSharp.text.Font)
        Dim par As Paragraph = New Paragraph(_text, _fontCell)
        ' RTF output uses a leading of 1 and PDF output uses 10. This keeps rows compact in RTF
        ' while PDF lines keep their spacing.
        If rbRTF.Checked Then
            par.setLeading(1.0F)
        Else
            par.setLeading(10.0F)
        End If

        Dim cell As Cell = New Cell()
        par.setAlignment(_horizontalalign)
        cell.addElement(par)
        cell.setUseDescender(True)
        cell.setBorderWidth(_borderwidth)
        If _cellwidth <> 0 Then
            cell.setWidth(_cellwidth)
        End If
        cell.setHorizontalAlignment(_horizontalalign)
        cell.setVerticalAlignment(Element.ALIGN_MIDDLE)
        If _bordercolor <> Color.Transparent Then
            cell.setBorderColor(_bordercolor)
        End If

        _desttable.addCell(cell)

    End Sub
    ''' <summary>
    ''' Cell builder with a fixed Times-Roman 9 font. Row and column spans are applied only when
    ''' they are nonzero, so 0 keeps the default span.
    ''' </summary>
    Private Shared Sub addcell_span(ByVal _desttable As Table, ByVal _text As String, _
                       ByVal _bordercolor As Drawing.Color, ByVal _borderwidth As Single, _
                       ByVal _cellwidth As String, ByVal _verticalalign As String, ByVal _horizontalalign As String, ByVal _rospan As Integer, ByVal _colspan As Integer)
        Dim c1 As Cell
        c1 = New Cell(New Phrase(_text, FontFactory.getFont("Times-Roman", 9)))
        c1.setBorderWidth(_borderwidth)
        If Not _colspan = 0 Then
            c1.setColspan(_colspan)
        End If
        If Not _rospan = 0 Then
            c1.setRowspan(_rospan)
        End If

        If Not _cellwidth = 0 Then
            c1.setWidth(_cellwidth)
        End If
        c1.setHorizontalAlignment(_horizontalalign)
        c1.setVerticalAlignment(_verticalalign)
        If Not _bordercolor = Color.Transparent Then
            c1.setBorderColor(_bordercolor)
        End If
        _desttable.addCell(c1)
    End Sub

    Private Sub frmIndexAlfabetic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The year box defaults to the current year, and its text goes into the document footer.
        txtAnul.Text = DateTime.Now.Year
    End Sub
End Class
