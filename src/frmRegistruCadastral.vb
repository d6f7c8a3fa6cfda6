' Windows form that exports a cadastral register for every CGXML file in a chosen folder into one
' landscape RTF or PDF document, built with iTextSharp. btnStart_Click checks the form fields.
' ExportRegistruCadastral then loads and validates every file through CheckValid before any output
' is created, and stops at the first invalid one. Each file is then reloaded and passed to
' WriteDescriereImobil, which writes the header lines and then calls WriteDescriereTerenRTF,
' WriteProprietatea, WriteSarcini, WriteNotari and WriteObservatii in that order. Each of these
' builds an iText Table through the addcell helpers and the Citeste lookups. The lookups read the
' file's Registration, Deed, Person and Address tables and the _nomenclator tables. State shared
' across these calls is the BaseFont bf, which must be loaded before any font is made, and
' rbRTF.Checked, which picks both the writer and the paragraph leading.
Imports System.IO
Imports System.Xml.XPath
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.rtf
Imports java.io
Imports System.Data
Public Class frmRegistruCadastral
    ''' <summary>
    ''' Shared by every instance of the form. It is reassigned at the start of each export, and
    ''' WriteDescriereImobil reads it to build its fonts, so the write methods may only run after
    ''' ExportRegistruCadastral has set it.
    ''' </summary>
    Private Shared bf As BaseFont


    ''' <summary>
    ''' Only fills txtSource. Nothing is exported or checked until btnStart is pressed, and a
    ''' cancelled dialog leaves the previous path in place.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim dlg As New FolderBrowserDialog
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtSource.Text = dlg.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Guard checks run in a fixed order and stop at the first failure with a message. Only the
    ''' folder is checked for existence. UAT, sector and year only need to be non-empty, and their
    ''' text goes into the footer unchanged.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If txtSource.Text = "" Then
            MsgBox("Selectati locatia unde doriti sa exportati registrul cadastral, apoi incercati din nou!", MsgBoxStyle.Information, "Export registru cadastral")
            Exit Sub
        End If

        ' The same folder is both the source of the CGXML files and the destination of the
        ' RegistruCadastral output file.
        If Not IO.Directory.Exists(txtSource.Text) Then
            MsgBox("Calea pentru export este gresita!", MsgBoxStyle.Information, "Export regitsru cadastral")
            Exit Sub
        End If

        If txtUAT.Text = "" Then
            MsgBox("Nu ati introdus numele UAT-ului!", MsgBoxStyle.Information, "Export registru cadastral")
            Exit Sub
        End If

        If txtSectorul.Text = "" Then
            MsgBox("Nu ati introdus numarul sectorului!", MsgBoxStyle.Information, "Export registru cadastral")
            Exit Sub
        End If


        If txtAnul.Text = "" Then
            MsgBox("Nu ati introdus anul!", MsgBoxStyle.Information, "Export registru cadastral")
            Exit Sub
        End If

        ' Disabling the button stops a second export from being started through the
        ' Application.DoEvents calls inside the export loop. The Finally re-enables it even when
        ' the export throws; the exception still propagates past this handler afterwards.
        btnStart.Enabled = False
        Try
            ExportRegistruCadastral()
        Finally
            btnStart.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs in two passes over the same file list. The first pass only validates, so an invalid
    ''' file aborts before any output file is opened. The second pass reloads each file and writes
    ''' one section per file into a single document, starting a new page after each. An exception
    ''' while writing still closes the document and stream, but the success message is then skipped.
    ''' </summary>
    Private Sub ExportRegistruCadastral()
        'Scoatem lista fisierelor CGXML
        Dim fisiereCG As String()
        ' Only files with the CGXML extension directly in the folder are taken, not subfolders.
        ' The order of the returned array sets the order of the sections in the output.
        fisiereCG = Directory.GetFiles(txtSource.Text & "\", "*.CGXML")
        Dim fontunusedcellUsedTitle As Font
        Dim fontunusedcellUnusedBigTitle As Font
        Dim fontTextMicSimpluTitle As Font


        ' With no input files, the method returns before bf is loaded and before any output file
        ' is created.
        If fisiereCG.Length = 0 Then
            MsgBox("Nu exista nici un fisier CGXML in folder-ul selectat")
            Exit Sub
        End If

        ' Each file is parsed here only for validation, and the parsed object is discarded. On the
        ' first file that fails CheckValid the whole export stops, so a folder with one bad file
        ' produces no register at all.
        For index As Integer = 0 To fisiereCG.Length - 1
            Dim fisiercadastral As New CGXML
            ' Turning off constraint checking lets ReadXml load rows whose keys or relations would
            ' otherwise make the load fail. Any inconsistent data is then left for CheckValid and
            ' the lookups to meet.
            fisiercadastral.EnforceConstraints = False
            Call fisiercadastral.ReadXml(fisiereCG(index))
            If Not CheckValid(fisiercadastral) Then
                Exit Sub
            End If
        Next

        '<<<<<<<<<<<<<<<<<<<Initializare doc text >>>>>>>>>>>>>>>>>>>>>>>>>>
        bf = BaseFont.createFont(Application.StartupPath & "\times.ttf", BaseFont.IDENTITY_H, True)
        ' A rotated A4 page gives landscape orientation, which the wide 17-column and 13-column
        ' tables below rely on.
        Dim mydocument = New Document(PageSize.A4.rotate)
        Dim fs As FileOutputStream
        ' The same Document object is used for both formats. Only the writer attached to it
        ' differs, so all the Write methods and addcell helpers build identical content for RTF
        ' and PDF.
        If rbRTF.Checked = True Then 'Exportam in RTF
            fs = New FileOutputStream(txtSource.Text & "\RegistruCadastral.rtf")

            Dim writer As RtfWriter2
            ' Attaching the writer to mydocument is what routes every later add into the stream.
            ' The local variable is not used again.
            writer = RtfWriter2.getInstance(mydocument, fs)


        Else 'Exportam in PDF
            fs = New FileOutputStream(txtSource.Text & "\RegistruCadastral.pdf")
            ' Creates or overwrites RegistruCadastral.pdf in the chosen folder. The RTF branch
            ' does the same with RegistruCadastral.rtf.
            Dim writer = PdfWriter.getInstance(mydocument, fs)


        End If
        Dim mytext As Paragraph
        ' Every font is built on bf, loaded from times.ttf in the application folder with Identity-H
        ' encoding so letters such as ă and ş can be shown. bf must be set before any Font is
        ' created here or in the Write methods.
        fontunusedcellUsedTitle = New Font(bf, 12, iTextSharp.text.Font.BOLD)
        fontunusedcellUnusedBigTitle = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        fontTextMicSimpluTitle = New Font(bf, 9, iTextSharp.text.Font.NORMAL)
        ' The footer paragraph starts empty with the 9-point normal font, so the appended text
        ' below inherits that font.
        mytext = New Paragraph("", fontTextMicSimpluTitle)
        mytext.setAlignment("Right")


        Dim footertext As String
        footertext = ""



        ' For UAT "X", sector "5" and year 2024 this yields "Inregistrare sistematica UAT X,
        ' Sectorul cadastral 5, Anul 2024". Because of the fixed prefix, footertext is never empty
        ' at the check below.
        footertext = footertext + "Inregistrare sistematica UAT " & txtUAT.Text.ToString & ", " & "Sectorul cadastral " & txtSectorul.Text & ", " & "Anul " & txtAnul.Text

        mytext.add(footertext)

        If footertext <> "" Then
            ' The footer is created with numbering turned on, so iText appends the page number
            ' after the footer text on every page. It must be set before open() for it to apply
            ' from the first page.
            Dim footer = New HeaderFooter(mytext, True)
            footer.setAlignment(Element.ALIGN_RIGHT)
            mydocument.setFooter(footer)
        End If

        ' Everything added between open() and close() goes into the single output file. The
        ' Finally makes sure the document is closed and the Java stream released even when one of
        ' the Write methods throws on bad data.
        Try
            mydocument.open()

            Dim generaltitlu As Paragraph
            generaltitlu = New Paragraph("REGISTRUL CADASTRAL AL IMOBILELOR SI AL DETINATORILOR", (fontunusedcellUnusedBigTitle))
            generaltitlu.setAlignment("left")
            mydocument.add(generaltitlu)


            ' Each file is read again from disk rather than reusing the objects from the
            ' validation pass. EnforceConstraints must be turned off here too, as in the first
            ' loop, so the same files load the same way.
            For index As Integer = 0 To fisiereCG.Length - 1
                Dim fisiercadastral As New CGXML
                fisiercadastral.EnforceConstraints = False
                Call fisiercadastral.ReadXml(fisiereCG(index))
                WriteDescriereImobil(fisiercadastral, mydocument)
                mydocument.newPage()
                ' Lets the form repaint and process messages between files during a long export.
                ' btnStart is disabled, so this cannot start a second export.
                Application.DoEvents()

            Next

        Finally
            ' The nested Try makes sure fs.close() still runs if closing the document throws while
            ' flushing its last content.
            Try
                mydocument.close()
            Finally
                fs.close()
            End Try
        End Try

        ' Reached only when no exception escaped the writing loop.
        MsgBox("Exportul s-a realizat cu succes", MsgBoxStyle.Information, "Export registru cadastral")
    End Sub

    ''' <summary>
    ''' Writes one property's whole section. It writes the UAT, sector and cooperative lines, then
    ''' the land and building table, then the ownership, encumbrance, notation and observation
    ''' tables. It reads the first Land row for the address and sector and throws if the file has no
    ''' Land row or that row's address is missing. Sections 2 to 5 are added only when the file has
    ''' Land rows.
    ''' </summary>
    Private Sub WriteDescriereImobil(ByVal _cg As CGXML, ByVal document As Document)
        Dim firstTitleFont As Font
        firstTitleFont = New Font(bf, 10, iTextSharp.text.Font.BOLD)


        Dim textfontuseLineNot As Font
        textfontuseLineNot = New Font(bf, 8, iTextSharp.text.Font.NORMAL)

        Dim widths As Integer()
        ' 17 columns in total: 11 for land data and 6 for building data, matching the two header
        ' spans written by WriteDescriereTerenRTF.
        Dim tabletp As New Table(17)
        Dim paramTitle As Paragraph
        Dim uat As Paragraph

        ' Relative widths, not absolute ones. They add up to 104, so the second column, the
        ' address, takes 22/104 of the table width, and the twelfth, the building identifier,
        ' takes 7/104. The array must have exactly as many entries as the table has columns.
        widths = New Integer(16) {5, 22, 5, 5, 5, 5, 5, 5, 5, 5, 5, 7, 5, 5, 5, 5, 5}
        Dim table1 As DataTable
        table1 = New DataTable
        tabletp.setWidths(widths)
        table1.Columns.Add("col0")
        table1.Columns.Add("col1")
        table1.Columns.Add("col2")
        table1.Columns.Add("col3")
        table1.Columns.Add("col4")
        table1.Columns.Add("col5")
        table1.Columns.Add("col6")
        table1.Columns.Add("col7")
        table1.Columns.Add("col8")
        table1.Columns.Add("col9")
        table1.Columns.Add("col10")
        table1.Columns.Add("col11")
        table1.Columns.Add("col12")
        table1.Columns.Add("col13")
        table1.Columns.Add("col14")
        table1.Columns.Add("col15")
        table1.Columns.Add("col16")


        ' From here on table1 refers to the file's Land table, which is what every later check and
        ' cell reads.
        table1 = _cg.Land

        'uat
        Dim uatName As String
        uatName = ""

        'verifica codul SIRUTA al UAT-ului
        Dim orasAdresa As CGXML.AddressRow
        ' Finds the address of the first Land row by its ADDRESSID. Its SIRSUP value is then used
        ' as the SIRUTA key of the UAT name.
        orasAdresa = _cg.Address.Select("ADDRESSID = " & CType(table1.Rows(0), CGXML.LandRow).ADDRESSID)(0)

        ' The UAT name comes from the _nomenclator Admin table, not from the form's txtUAT. When
        ' no Admin row matches SIRSUP, only "UAT " is written.
        If _nomenclator.Tables("Admin").Select("SIRUTA=" & orasAdresa.SIRSUP).Length > 0 Then
            uatName = _nomenclator.Tables("Admin").Select("SIRUTA=" & orasAdresa.SIRSUP)(0)("NAME")
        End If




        If uatName <> "" Then
            uat = New Paragraph("UAT " & uatName, (textfontuseLineNot))
            uat.setAlignment("left")
            document.add(uat)
        Else
            uat = New Paragraph("UAT ", (textfontuseLineNot))
            uat.setAlignment("left")
            document.add(uat)
        End If


        'sectorul
        Dim sectorCG As String
        sectorCG = ""

        ' CADSECTOR is read only when it is not null. Otherwise the line ends after "nr. ".
        If Not _cg.Land(0).IsCADSECTORNull Then
            sectorCG = _cg.Land(0).CADSECTOR
        End If

        Dim sectoruCG As Paragraph
        sectoruCG = New Paragraph("Sector cadastral nr. " & sectorCG, (textfontuseLineNot))
        sectoruCG.setAlignment("left")
        document.add(sectoruCG)

        Dim coop As Paragraph
        coop = New Paragraph("Zonă cooperativizată", (textfontuseLineNot))
        coop.setAlignment("left")
        document.add(coop)

        ' The leading vbNewLine adds an empty line before the section title.
        paramTitle = New Paragraph("" & vbNewLine & "1. DESCRIEREA IMOBILULUI", (firstTitleFont))
        paramTitle.setAlignment("left")
        document.add(paramTitle)

        'Descrierea terenului
        WriteDescriereTerenRTF(tabletp, table1, _cg, textfontuseLineNot)
        ' The table is added after WriteDescriereTerenRTF has filled it. If Land is empty, that
        ' method leaves only its header rows.
        document.add(tabletp)

        'Titularii
        If table1.Rows.Count > 0 Then
            ' Sections 2 to 5 each add their own table, so their order in this method is their
            ' order on the page.
            WriteProprietatea(document, _cg, textfontuseLineNot, firstTitleFont)
        End If

        'Sarcini
        If table1.Rows.Count > 0 Then
            WriteSarcini(document, _cg, textfontuseLineNot, firstTitleFont)
        End If


        'Notari
        If table1.Rows.Count > 0 Then
            WriteNotari(document, _cg, textfontuseLineNot, firstTitleFont)
        End If


        'Observatii
        If table1.Rows.Count > 0 Then
            WriteObservatii(document, _cg, textfontuseLineNot, firstTitleFont)
        End If

    End Sub


    ''' <summary>
    ''' Builds the ownership table from registrations in part 2. Each person of a registration gets
    ''' one row. The registration-level cells (quota, linked entities, land-share placeholder,
    ''' acquisition mode and the three deed cells) are written only with the first person and span
    ''' all that person's rows. For example, a registration with 3 persons gives 3 rows: the first
    ''' has 13 cells and the other two have 6 each, with 7 spanned cells filling the gap.
    ''' </summary>
    Private Sub WriteProprietatea(ByVal document As Document, ByVal _cg As CGXML, ByVal _fontCell As Font, ByVal _fontTitle As Font)
        Dim ultimul_rand As String
        ultimul_rand = ""
        Dim cota_parte As Integer
        cota_parte = 0
        Dim registrations() As DataRow
        ' Only registrations whose LBPARTNO is 2 are listed. Their order follows the Registration
        ' table's Select result.
        registrations = _cg.Registration.Select("LBPARTNO = 2")
        Dim data As CGXML.BuildingDataTable
        data = _cg.Building
        Dim widths As Integer()
        '13 celule
        Dim tabletp As New Table(13)
        ' Thirteen relative widths, one per column. The fifth, Domiciliu/Sediu at 20, is the
        ' widest because it holds the full formatted address.
        widths = New Integer(12) {8, 6, 7, 7, 20, 4, 7, 4, 7, 7, 7, 7, 9}
        'Rantul de titlu
        ultimul_rand = ""
        tabletp.setBorderWidth(1)
        tabletp.setBorderColor(Color.Black)
        tabletp.setBorderWidth(0)
        tabletp.setWidth(100)
        tabletp.setAutoFillEmptyCells(True)
        tabletp.hasToFitPageTable()
        tabletp.hasToFitPageCells()
        tabletp.setWidths(widths)
        ' The title cell spans all 13 columns with border width 0. The next header row has 13
        ' columns: Titular spans 3, six cells span 2 rows, Act juridic spans 3, and the last cell
        ' spans 2 rows. So the third header row only needs the 6 sub-headings under the two
        ' 3-column groups.
        addcell_spanTitle(tabletp, "2. PROPRIETATEA / POSESIA", Color.Transparent, 0, 10, "center", "left", 0, 13, _fontTitle)
        'nume titularul dreptului
        addcell_spanRTF(tabletp, "Titularul dreptului/posesiei", Color.Transparent, 1, 0, "center", "center", 0, 3, _fontCell)
        'cnp
        addcell_spanRTF(tabletp, "Data naşterii/CUI", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'domiciliu/sediu
        addcell_spanRTF(tabletp, "Domiciliu/Sediu", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'cota parte
        addcell_spanRTF(tabletp, "Cota parte", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'ID entitate
        addcell_spanRTF(tabletp, "Identificator entitate asociata ", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'Cota parte teren
        addcell_spanRTF(tabletp, "Cota parte teren UI", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'Mod de dobandire
        addcell_spanRTF(tabletp, "Mod de dobandire", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'Act juridic
        addcell_spanRTF(tabletp, "Act juridic", Color.Transparent, 1, 0, "center", "center", 0, 3, _fontCell)
        'Obs privitoare la proprietar
        addcell_spanRTF(tabletp, "Obs privitoare la proprietar", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)
        'Bold NPO titularul dreptului
        'Den
        addcell(tabletp, "Nume/Den", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Initiala tatalui
        addcell(tabletp, "Initiala tatalui", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Prenume
        addcell(tabletp, "Prenume", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Tip act
        addcell(tabletp, "Tip act", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Nr act/Data
        addcell(tabletp, "Nr. act/data", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Emitent
        addcell(tabletp, "Emitent", Color.Transparent, 1, 0, "center", "center", _fontCell)

        Dim linii As Integer
        Dim linie As Integer
        Dim persons As DataRow()
        'derula liniile
        For linie = 0 To (registrations.Count - 1)
            'Nr. act/Data

            persons = _cg.Person.Select("REGISTRATIONID = " & registrations(linie)("REGISTRATIONID"))

            linii = persons.Count

            ' A registration with no linked person writes no row at all, so its quota and deed
            ' data do not appear in this table.
            If persons.Count = 0 Then
            Else
                ' Cells are added left to right, and iText places each in the next free slot. The
                ' cells spanned down from the first person's row are skipped automatically, which
                ' is why later persons only add the name, code, address and observation cells.
                For linie2 = 0 To persons.Count - 1
                    'nume proprietar
                    addcell(tabletp, persons(linie2)("LASTNAME").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)

                    'initiala tatalui
                    addcell(tabletp, persons(linie2)("FATHERINITIAL").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    'Prenume pesoana
                    addcell(tabletp, persons(linie2)("FIRSTNAME").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    'CNP persoana
                    If persons(linie2)("IDCODE").ToString <> "0000000000000" And persons(linie2)("IDCODE").ToString <> "9999999999999" And persons(linie2)("IDCODE").ToString.Length = 13 Then
                        ' Builds a birth date from a 13-character code other than the two values
                        ' excluded above. Example: a code starting 1850312 gives Mid(4,2) = "03",
                        ' Mid(6,2) = "12" and Mid(2,2) = "85", printed as "12.03.1985". Any code
                        ' of another length, or one of the two excluded values, is printed
                        ' unchanged as a company code.
                        Dim _DataNasterii As String = Mid(persons(linie2)("IDCODE").ToString, 4, 2)
                        Dim _LunaNasterii As String = Mid(persons(linie2)("IDCODE").ToString, 6, 2)
                        Dim _AnulNasterii As String = Mid(persons(linie2)("IDCODE").ToString, 2, 2)

                        ' The first character selects the century. "1" or "2" gives 19, any other
                        ' character gives 20, so a code starting 5 with year digits 01 prints as
                        ' 20 01.
                        If persons(linie2)("IDCODE").ToString.StartsWith("1") Or persons(linie2)("IDCODE").ToString.StartsWith("2") Then
                            addcell(tabletp, _LunaNasterii & "." & _DataNasterii & ".19" & _AnulNasterii, Color.Transparent, 1, 0, "center", "center", _fontCell)
                        Else
                            addcell(tabletp, _LunaNasterii & "." & _DataNasterii & ".20" & _AnulNasterii, Color.Transparent, 1, 0, "center", "center", _fontCell)
                        End If

                    Else
                        'CUI persoana juridica
                        addcell(tabletp, persons(linie2)("IDCODE").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    End If

                    Dim _adresa As String

                    ' The address cell is empty when the person has no ADDRESSID or when no
                    ' Address row matches it. The text itself comes from frmMain.ShowAddress.
                    If persons(linie2)("ADDRESSID").ToString <> "" Then
                        If _cg.Address.Select("ADDRESSID = " & persons(linie2)("ADDRESSID").ToString).Length <> 0 Then
                            Dim addresses As CGXML.AddressRow
                            addresses = _cg.Address.Select("ADDRESSID = " & persons(linie2)("ADDRESSID").ToString)(0)

                            _adresa = frmMain.ShowAddress(addresses)
                        Else
                            _adresa = ""
                        End If
                    Else
                        _adresa = ""
                    End If

                    'Domiciliu persoana
                    addcell(tabletp, _adresa, Color.Transparent, 1, 0, "center", "center", _fontCell)

                    ' Written once per registration with a row span equal to the number of
                    ' persons, so all co-owners share one quota cell. The quota is printed as
                    ' stored in ACTUALQUOTA.
                    If linie2 = 0 Then
                        'Cota parte a persoanei
                        addcell_spanRTF(tabletp, registrations(linie)("ACTUALQUOTA").ToString, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                    End If


                    Dim registrationsXentity As DataRow()
                    Dim IDEntitate As String

                    ' The links between registrations and entities are recomputed for every
                    ' person, but the result is used only on the first person's row.
                    registrationsXentity = _cg.RegistrationXEntity.Select("RegistrationID = " & registrations(linie)("REGISTRATIONID"))
                    IDEntitate = ""

                    ' Each link adds "T" for land or "C" plus the building's BuildNo, joined by ",
                    ' ". A registration linked to the land and to buildings 1 and 2 yields "T, C1,
                    ' C2". A link with neither id adds nothing.
                    For j = 0 To registrationsXentity.Length - 1

                        If registrationsXentity(j)("LANDID").ToString <> "" Then


                            If IDEntitate = "" Then
                                IDEntitate = "T"

                            Else
                                IDEntitate = IDEntitate + ", " + "T"
                            End If


                        ElseIf registrationsXentity(j)("BUILDINGID").ToString <> "" Then
                            Dim _building As DataRow()
                            ' Throws if the linked BUILDINGID has no Building row, since element 0
                            ' of an empty result is read.
                            _building = _cg.Building.Select("BUILDINGID = " & registrationsXentity(j)("BUILDINGID").ToString)
                            If IDEntitate = "" Then
                                IDEntitate = "C" & _building(0)("BuildNo").ToString
                            Else
                                IDEntitate = IDEntitate + ", " + "C" & _building(0)("BuildNo").ToString
                            End If

                        End If


                    Next


                    ' Entity identifiers and a "-" for the land-share column are written once,
                    ' spanning all the registration's person rows.
                    If linie2 = 0 Then

                        addcell_spanRTF(tabletp, IDEntitate, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)


                        'Cota parte a entitatii
                        addcell_spanRTF(tabletp, "-", Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                    End If

                    'Se completeaza campurile care tin de actul juridic
                    Dim tipdobandire As String
                    tipdobandire = ""

                    ' All four deed-related values are looked up in part 2 only. Each lookup
                    ' returns "-" when the registration has no deed, or no dictionary match, in
                    ' that part.
                    tipdobandire = CitesteModDobandire(_cg, registrations(linie)("REGISTRATIONID"), 2)

                    Dim tipact As String
                    tipact = CitesteTipAct(_cg, registrations(linie)("REGISTRATIONID"), 2)

                    Dim nrdataact As String
                    nrdataact = CitesteNrDataAct(_cg, registrations(linie)("REGISTRATIONID"), 2)

                    Dim emitent As String
                    emitent = CitesteEmitent(_cg, registrations(linie)("REGISTRATIONID"), 2)

                    'Aici se pune proprietar decedat
                    Dim obs As String
                    obs = ""

                    ' Compared as text, so the boolean True becomes "TRUE" after ToUpper. A
                    ' deceased flag wins over the not-identified flag, and null values give an
                    ' empty observation.
                    If persons(linie2)("DEFUNCT").ToString.ToUpper = "TRUE" Then
                        obs = "Proprietar decedat"
                    ElseIf persons(linie2)("IDENTIFIED").ToString.ToUpper = "FALSE" Then
                        obs = "Proprietar neidentificat"
                    Else
                        obs = ""
                    End If

                    If linie2 = 0 Then
                        'Cota parte a entitatii
                        addcell_spanRTF(tabletp, tipdobandire, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                        addcell_spanRTF(tabletp, tipact, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                        addcell_spanRTF(tabletp, nrdataact, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                        addcell_spanRTF(tabletp, emitent, Color.Transparent, 1, 0, "center", "center", persons.Count, 0, _fontCell)

                    End If

                    ' Per person, with a row span of 1, so each co-owner has their own observation
                    ' cell in the last column.
                    addcell_spanRTF(tabletp, obs, Color.Transparent, 1, 0, "center", "center", 1, 0, _fontCell)

                Next

            End If
        Next

        ' The whole table, headers included, is added even when no registration produced a row.
        document.add(tabletp)
    End Sub
    ''' <summary>
    ''' Lists notation registrations in a 4-column table: notation text, deed type, deed number and
    ''' date, and issuer. Rows whose Notes text repeats an earlier registration's Notes are skipped,
    ''' so notations A, B, A give two rows. Deed data is looked up in part 2 first and then in part
    ''' 3.
    ''' </summary>
    Private Sub WriteNotari(ByVal document As Document, ByVal _cg As CGXML, ByVal _fontCell As Font, ByVal _fontTitle As Font)
        Dim registrations() As DataRow
        ' Selects by REGISTRATIONTYPE rather than by part number, so notations from any part are
        ' included.
        registrations = _cg.Registration.Select("REGISTRATIONTYPE = 'NOTATION'")

        Dim tabletp As New Table(4)
        tabletp.setBorderWidth(1)
        tabletp.setBorderColor(Color.Black)
        tabletp.setBorderWidth(0)
        tabletp.setWidth(100)
        tabletp.setAutoFillEmptyCells(True)
        tabletp.hasToFitPageTable()
        tabletp.hasToFitPageCells()
        ' The title cell spans all 4 columns, so the next four header cells form their own row.
        addcell_spanTitle(tabletp, "4. NOTARI, PROCESE, INTERDICTII", Color.Transparent, 0, 10, "center", "left", 0, 4, _fontTitle)
        'TIP NOTARE
        addcell(tabletp, "Tipul notarii", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Tip act
        addcell(tabletp, "Tip act", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Nr act/Data
        addcell(tabletp, "Nr. act/data", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Emitent
        addcell(tabletp, "Emitent", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'derula liniile
        Dim linie As Integer
        linie = 0
        Dim index As Integer
        index = 0
        ' For each registration, every earlier registration's Notes is compared as a string.
        ' Earlier ones that were skipped as duplicates still count, but they match an earlier
        ' written one anyway.
        For linie = 0 To (registrations.Count - 1)
            Dim exista As Boolean
            exista = False
            ' index counts the rows already written. Before the first row is written, no duplicate
            ' check is needed, which also covers linie = 0.
            If index > 0 Then
                For i = 0 To linie - 1
                    If registrations(linie)("Notes").ToString = registrations(i)("Notes").ToString Then
                        exista = True
                        Exit For
                    End If

                Next

            End If

            If exista = True Then
                Continue For
            End If


            'TIP NOTARE
            addcell(tabletp, registrations(linie)("Notes").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
            Dim tipact As String
            ' Each deed lookup returns "-" when the registration is not in the requested part.
            ' Retrying with part 3 finds the deed for notations recorded there. A registration in
            ' neither part, or without a deed, shows "-".
            tipact = CitesteTipAct(_cg, registrations(linie)("REGISTRATIONID"), 2)
            If tipact = "-" Then
                tipact = CitesteTipAct(_cg, registrations(linie)("REGISTRATIONID"), 3)
            End If

            addcell(tabletp, tipact, Color.Transparent, 1, 0, "center", "center", _fontCell)

            Dim nrdataact As String
            nrdataact = CitesteNrDataAct(_cg, registrations(linie)("REGISTRATIONID"), 2)
            If nrdataact = "-" Then
                nrdataact = CitesteNrDataAct(_cg, registrations(linie)("REGISTRATIONID"), 3)
            End If
            addcell(tabletp, nrdataact, Color.Transparent, 1, 0, "center", "center", _fontCell)

            Dim emitent As String
            emitent = CitesteEmitent(_cg, registrations(linie)("REGISTRATIONID"), 2)
            If emitent = "-" Then
                emitent = CitesteEmitent(_cg, registrations(linie)("REGISTRATIONID"), 3)
            End If
            addcell(tabletp, emitent, Color.Transparent, 1, 0, "center", "center", _fontCell)

            ' Increments only after a row is written, since duplicates leave through Continue For
            ' above.
            index = index + 1
        Next
        document.add(tabletp)
    End Sub
    ''' <summary>
    ''' Writes a 3-column observation table from the first Land row only: enclosure status, an empty
    ''' contested/uncontested cell, and the land's Notes. It throws if Land is empty, which
    ''' WriteDescriereImobil avoids by checking the row count first.
    ''' </summary>
    Private Sub WriteObservatii(ByVal document As Document, ByVal _cg As CGXML, ByVal _fontCell As Font, ByVal _fontTitle As Font)
        Dim observatii As CGXML.LandDataTable
        observatii = _cg.Land
        Dim tabletp As New Table(3)
        tabletp.setBorderWidth(0)
        tabletp.setBorderColor(Color.Black)
        tabletp.setWidth(100)
        tabletp.setAutoFillEmptyCells(True)
        tabletp.hasToFitPageTable()
        tabletp.hasToFitPageCells()
        addcell_spanTitle(tabletp, "5. OBSERVATII ASUPRA IMOBILULUI", Color.Transparent, 0, 10, "center", "left", 0, 3, _fontTitle)
        'Imprejmuire
        addcell(tabletp, "Imobil împrejmuit / neîmprejmuit", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Contestat/ necontestat
        addcell(tabletp, "Imobil, contestat / necontestat", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Observatii
        addcell(tabletp, "Alte observaţii", Color.Transparent, 1, 0, "center", "center", _fontCell)

        ' Only the exact text "False" prints neîmprejmuit. A true value and a null value, which
        ' prints as an empty string, both print împrejmuit.
        If observatii.Rows(0)("ENCLOSED").ToString = "False" Then
            addcell(tabletp, "neîmprejmuit", Color.Transparent, 1, 0, "center", "center", _fontCell)
        Else
            addcell(tabletp, "împrejmuit", Color.Transparent, 1, 0, "center", "center", _fontCell)
        End If

        ' The contested column is always written empty here.
        addcell(tabletp, "", Color.Transparent, 1, 0, "center", "center", _fontCell)
        ' Null notes print as an empty cell.
        addcell(tabletp, observatii.Rows(0)("Notes").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
        document.add(tabletp)
    End Sub
    ''' <summary>
    ''' Fills the 17-column land and building table passed in by WriteDescriereImobil. Six
    ''' land-level cells span one row per parcel or building, whichever count is larger. Each of
    ''' those rows then gets five parcel cells and six building cells, with "-" filling in when one
    ''' list is shorter. For example, 3 parcels and 1 building give 3 rows, and rows 2 and 3 show
    ''' "-" in all six building columns.
    ''' </summary>
    Private Sub WriteDescriereTerenRTF(ByVal tabletp As Table, ByVal table1 As DataTable, ByVal _cg As CGXML, ByVal _fontCell As Font)

        tabletp.setBorderWidth(1)
        tabletp.setBorderColor(Color.Black)
        tabletp.setBorderWidth(0)
        tabletp.setWidth(100)
        tabletp.setAutoFillEmptyCells(True)
        tabletp.hasToFitPageTable()
        tabletp.hasToFitPageCells()

        ' Two group headings spanning 11 and 6 columns. The cells after them must add up to the
        ' same 17 columns, 11 land and 6 building, in the same order.
        addcell_spanRTF(tabletp, "DATE TEREN:", Color.Transparent, 1, 0, "center", "center", 0, 11, _fontCell)

        addcell_spanRTF(tabletp, "DATE CONSTRUCTII:", Color.Transparent, 1, 0, "center", "center", 0, 6, _fontCell)

        'Nr cadastral Unic
        addcell(tabletp, "Identificator", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Adresa
        addcell(tabletp, "Adresa imobil", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'NrCadastral
        addcell(tabletp, "Nr. Cadastral", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Nr Cf
        addcell(tabletp, "Nr. CF", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Suprafata masurata
        addcell(tabletp, "Supr. masurata", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Intravilan
        addcell(tabletp, "Intrav./" & vbNewLine & "extrav", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Date parcela
        'nr topo
        addcell(tabletp, "Nr. top", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Nr tarla
        addcell(tabletp, "Nr. tarla", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'nR parcela
        addcell(tabletp, "Nr. parcela", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Categoria
        addcell(tabletp, "Cat. fol.", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Suprafata parcela
        addcell(tabletp, "Suprafata parcela.", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Date constructie
        addcell(tabletp, "Identificator constructie", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Cod grupa de destinatie
        addcell(tabletp, "Cod grupa destinatie", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Suprafata constructie
        addcell(tabletp, "Suprafata construita", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Nr nivele
        addcell(tabletp, "Nr. niveluri", Color.Transparent, 1, 0, "center", "center", _fontCell)
        'Nr cf
        addcell(tabletp, "Nr. CF", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Constructie apartament cu acte
        'Date parcela
        addcell(tabletp, "Constructie cu acte (DA/NU)", Color.Transparent, 1, 0, "center", "center", _fontCell)

        ' With no Land row only the two header rows are kept, and the table is still added by the
        ' caller.
        If table1.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim dvparcel As CGXML.ParcelDataTable
        dvparcel = _cg.Parcel
        Dim dvData As CGXML.BuildingDataTable
        dvData = _cg.Building
        'Cate coloane trebuie create
        Dim linia As Integer
        ' linia is both the row span of the land cells and the loop count. If the file has no
        ' parcels and no buildings, it is 0, no row span is set, and the other 11 cells of that
        ' row are filled by the table's auto-fill.
        linia = Math.Max(dvparcel.Rows.Count, dvData.Rows.Count)
        ' The cells from here to the intravilan flag are the six land-level columns. All of them
        ' come from the first Land row, however many Land rows the file has.
        addcell_spanRTF(tabletp, table1.Rows(0).Item("CadGenNO").ToString, Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
        Dim adresa As String
        adresa = ""
        Dim address As CGXML.AddressRow
        ' The address is looked up only when ADDRESSID is filled. That also decides whether
        ' address is set for the intravilan check below.
        If table1.Rows(0)("ADDRESSID").ToString <> "" Then
            address = _cg.Address.Select("ADDRESSID = " & table1.Rows(0)("ADDRESSID"))(0)
            adresa = frmMain.ShowAddress(address)
        End If


        addcell_spanRTF(tabletp, adresa, Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
        addcell_spanRTF(tabletp, table1.Rows(0)("PaperCadno").ToString, Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
        addcell_spanRTF(tabletp, table1.Rows(0)("Paperlbno").ToString, Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)

        Dim masuratarela As Integer
        ' The measured area is converted to Integer, so a fractional value is rounded.
        ' RemoveZeroValues then turns an area of 0 into an empty cell.
        masuratarela = table1.Rows(0)("MeasuredArea")
        addcell_spanRTF(tabletp, RemoveZeroValues(masuratarela), Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)

        ' "I" is printed only when an address exists and its INTRAVILAN flag is true. With no
        ' address the land counts as extravilan.
        If Not address Is Nothing Then
            If Not address.INTRAVILAN Then
                addcell_spanRTF(tabletp, "E", Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
            Else
                addcell_spanRTF(tabletp, "I", Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
            End If
        Else
            addcell_spanRTF(tabletp, "E", Color.Transparent, 1, 0, "center", "center", linia, 0, _fontCell)
        End If

        'DVPARCEL.TOPONO
        For i As Integer = 0 To linia - 1
            ' Parcel row i exists only while i is below the parcel count. Past it, five "-" cells
            ' keep the column positions aligned for the building cells that follow.
            If i <= dvparcel.Rows.Count - 1 Then
                addcell(tabletp, CreateLineValue(dvparcel.Rows(i).Item("Topono").ToString), Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, CreateLineValue(dvparcel.Rows(i).Item("Landplotno").ToString), Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, CreateLineValue(dvparcel.Rows(i).Item("Parcelno").ToString), Color.Transparent, 1, 0, "center", "center", _fontCell)
                ' CStr is applied directly, so a null UseCategory or MEASUREDAREA throws here,
                ' unlike the three columns above, which pass through ToString and CreateLineValue.
                addcell(tabletp, CStr(dvparcel.Rows(i).Item("UseCategory")), Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, CStr(dvparcel.Rows(i).Item("MEASUREDAREA")), Color.Transparent, 1, 0, "center", "center", _fontCell)
            Else
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)

            End If

            ' Building row i is printed only while i is below the building count. Otherwise six
            ' "-" cells complete the 17-column row.
            If i <= dvData.Rows.Count - 1 Then
                addcell(tabletp, CStr(dvData.Rows(i).Item("BuildNO")), Color.Transparent, 1, 0, "center", "center", _fontCell)

                'SE DESCRIE DESTINATIA IMOBILULUI
                addcell(tabletp, dvData.Rows(i).Item("BuildingDestination").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)

                Dim suprafata As Integer
                suprafata = 0

                suprafata = 0
                If suprafata > 0 Then
                    addcell(tabletp, RemoveZeroValues(suprafata), Color.Transparent, 1, 0, "center", "center", _fontCell)
                Else
                    addcell(tabletp, RemoveZeroValues(0), Color.Transparent, 1, 0, "center", "center", _fontCell)
                End If
                'NR NIVELURI
                addcell(tabletp, dvData.Rows(i).Item("LevelsNo").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, dvData.Rows(i).Item("Papercadno").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)


                Dim legal As String
                ' islegal is compared directly to True, so a null value throws when compared
                ' rather than printing NU.
                If dvData.Rows(i).Item("islegal") = True Then
                    legal = "DA"
                Else
                    legal = "NU"
                End If
                addcell(tabletp, legal, Color.Transparent, 1, 0, "center", "center", _fontCell)
            Else
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
            End If

        Next



    End Sub


    ''' <summary>
    ''' Runs frmSalvare's ValidateforSave on a loaded file. On failure it shows a message with the
    ''' file name, opens frmSalvare modally so the user can see the problem, and returns False so
    ''' the caller stops the export. The file name is read from the first FileDescription row.
    ''' </summary>
    Private Function CheckValid(ByVal _fisierCG As CGXML) As Boolean
        Dim frmsave As New frmSalvare
        frmsave.CGFILE = _fisierCG
        frmsave.Owner = Me
        If Not frmsave.ValidateforSave Then
            MsgBox("Fisierul " & _fisierCG.FileDescription(0).FILENAME & " este incorect din punct de vedere al structurii", MsgBoxStyle.Information, "Verificare fisiere")
            frmsave.ShowDialog(Me)
            ' If this form was shown as a dialog, setting DialogResult closes it once control
            ' returns to the message loop.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Return False
        End If


        Return True
    End Function

    ''' <summary>
    ''' Adds one cell without spans to the table. Cells fill the table row by row in call order, so
    ''' the number and order of calls decide which column each value lands in. _verticalalign is
    ''' accepted but ignored; this helper always centres vertically.
    ''' </summary>
    Private Sub addcell(ByVal _desttable As Table, _
                        ByVal _text As String, _
                        ByVal _bordercolor As System.Drawing.Color, _
                        ByVal _borderwidth As Single, _
                        ByVal _cellwidth As String, _
                        ByVal _verticalalign As String, _
                        ByVal _horizontalalign As String, _
                        ByVal _fontCell As Font)


        Dim mytextline As Paragraph

        mytextline = New Paragraph(_text, _fontCell)

        ' Leading is 1 for RTF and 10 for PDF. The same choice is repeated in the two span
        ' helpers, so all cells of one export use the same line spacing.
        If rbRTF.Checked = True Then
            mytextline.setLeading(1)
        Else
            mytextline.setLeading(10)
        End If

        Dim mycell As Cell
        mycell = New Cell()

        mytextline.setAlignment(_horizontalalign)

        mycell.addElement(mytextline)
        mycell.setUseDescender(True)



        mycell.setBorderWidth(_borderwidth)

        ' _cellwidth is a numeric string. "0" leaves the width to the table, and a non-numeric
        ' value makes CDbl throw.
        If CDbl(_cellwidth) <> 0 Then
            mycell.setWidth(_cellwidth)
        End If


        mycell.setHorizontalAlignment(_horizontalalign)
        ' The horizontal alignment is applied to both the paragraph and the cell. The vertical
        ' alignment is fixed to the middle.
        mycell.setVerticalAlignment(Element.ALIGN_MIDDLE)


        ' Every call site passes Color.Transparent, so the border colour is left at iText's
        ' default.
        If _bordercolor <> Color.Transparent Then
            mycell.setBorderColor(_bordercolor)
        End If

        _desttable.addCell(mycell)
    End Sub

    ''' <summary>
    ''' Same steps as addcell, plus optional column and row spans and a caller-chosen vertical
    ''' alignment. The section titles call it with border width 0 and width "10" so the title row
    ''' spans the table without borders.
    ''' </summary>
    Private Sub addcell_spanTitle(ByVal _desttable As Table, _
                        ByVal _text As String, _
                        ByVal _bordercolor As System.Drawing.Color, _
                        ByVal _borderwidth As Single, _
                        ByVal _cellwidth As String, _
                        ByVal _verticalalign As String, _
                        ByVal _horizontalalign As String, _
                        ByVal _rospan As Integer, _
                        ByVal _colspan As Integer, _
                        ByVal _fontCell As Font)
        Dim mytextline As Paragraph
        mytextline = New Paragraph(_text, _fontCell)

        If rbRTF.Checked = True Then
            mytextline.setLeading(1)
        Else
            mytextline.setLeading(10)
        End If

        Dim mycell As Cell
        mycell = New Cell()

        mytextline.setAlignment(_horizontalalign)


        mycell.addElement(mytextline)
        mycell.setUseDescender(True)

        mycell.setBorderWidth(_borderwidth)

        ' A span of 0 means no span, so 0 and 1 give the same result. Spans must fit the table's
        ' column count and the rows that follow, or the cell placement shifts.
        If _colspan <> 0 Then
            mycell.setColspan(_colspan)
        End If

        If _rospan <> 0 Then
            mycell.setRowspan(_rospan)
        End If

        If CDbl(_cellwidth) <> 0 Then
            mycell.setWidth(_cellwidth)
        End If
        mycell.setHorizontalAlignment(_horizontalalign)
        mycell.setVerticalAlignment(_verticalalign)


        If _bordercolor <> Color.Transparent Then
            mycell.setBorderColor(_bordercolor)
        End If

        _desttable.addCell(mycell)
    End Sub
    ''' <summary>
    ''' Same behaviour as addcell_spanTitle. It is used for header cells and for data cells that
    ''' span several person, parcel or building rows.
    ''' </summary>
    Private Sub addcell_spanRTF(ByVal _desttable As Table, _
                        ByVal _text As String, _
                        ByVal _bordercolor As System.Drawing.Color, _
                        ByVal _borderwidth As Single, _
                        ByVal _cellwidth As String, _
                        ByVal _verticalalign As String, _
                        ByVal _horizontalalign As String, _
                        ByVal _rospan As Integer, _
                        ByVal _colspan As Integer, _
                        ByVal _fontCell As Font)

        Dim mytextline As Paragraph


        mytextline = New Paragraph(_text, _fontCell)


        If rbRTF.Checked = True Then
            mytextline.setLeading(1)
        Else
            mytextline.setLeading(10)
        End If

        Dim mycell As Cell
        mycell = New Cell()

        mytextline.setAlignment(_horizontalalign)
        mycell.addElement(mytextline)
        mycell.setUseDescender(True)


        mycell.setBorderWidth(_borderwidth)

        If _colspan <> 0 Then
            mycell.setColspan(_colspan)
        End If

        ' The row span tells iText to reserve this column in the next rows. The caller must then
        ' add that many fewer cells in those rows.
        If _rospan <> 0 Then
            mycell.setRowspan(_rospan)
        End If

        If CDbl(_cellwidth) <> 0 Then
            mycell.setWidth(_cellwidth)
        End If

        mycell.setHorizontalAlignment(_horizontalalign)
        mycell.setVerticalAlignment(_verticalalign)

        If _bordercolor <> Color.Transparent Then
            mycell.setBorderColor(_bordercolor)
        End If

        _desttable.addCell(mycell)
    End Sub
    ''' <summary>
    ''' Shows "-" for an empty value or the literal "0", for example a parcel with no topographic
    ''' number. Any other text passes unchanged.
    ''' </summary>
    Private Function CreateLineValue(ByVal _value As String) As String
        If _value = "" Or _value = "0" Then
            Return "-"
        Else
            Return _value
        End If
    End Function
    ''' <summary>
    ''' Only the exact string "0" becomes empty. Integer arguments are converted to text first, so 0
    ''' → "" while "0.0" or "00" stay as they are.
    ''' </summary>
    Private Function RemoveZeroValues(ByVal _value As String) As String
        If _value = "0" Then
            Return ""
        Else
            Return _value
        End If
    End Function

    ''' <summary>
    ''' Returns the acquisition mode of one registration in the given part. It looks the
    ''' registration's TITLE up in the TITLETYPE dictionary and returns the fourth column (index 3).
    ''' It returns "-" when TITLE is null or not in the dictionary. It throws if no registration
    ''' matches both the part and the id, so callers must pass an id from that part.
    ''' </summary>
    Public Function CitesteModDobandire(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim tipdobandire As String
        tipdobandire = "-"

        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        If Not registr.IsTITLENull Then
            ' The dictionary code and item code are matched as quoted strings, so TITLE is
            ' compared as text.
            If _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'").Length <> 0 Then
                If tipdobandire = "-" Then
                    tipdobandire = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'")(0)(3)
                Else
                    tipdobandire = tipdobandire & "," & _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'")(0)(3)
                End If
            End If
        End If

        Return tipdobandire
    End Function
    ''' <summary>
    ''' Returns the acquisition modes for one land or building across several registrations.
    ''' RegistrationID is inserted into an IN list, so it may hold comma-separated ids such as "4,
    ''' 7". Every matching link adds its dictionary text joined with ",", and the result is "-" when
    ''' nothing matches.
    ''' </summary>
    Public Function CitesteModDobandire(ByVal _cg As CGXML, ByVal LandID As Integer, ByVal BuildingID As Integer, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim tipdobandire As String
        tipdobandire = "-"


        Dim registr As CGXML.RegistrationRow
        Dim rxe As CGXML.RegistrationXEntityRow


        Dim rights
        ' Comparing an Integer with Nothing compares it with 0, so LandID 0 switches the search to
        ' BuildingID.
        If LandID <> Nothing Then
            rights = _cg.RegistrationXEntity.Select("LANDID = " & LandID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        Else
            rights = _cg.RegistrationXEntity.Select("BUILDINGID = " & BuildingID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        End If
        If rights.Length <> 0 Then
            For Each rxe In rights
                ' Unlike CitesteCote, this does not check that a registration exists in the given
                ' part before reading element 0, so each linked registration must belong to
                ' lbpartno.
                registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID)(0)
                If _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'").Length <> 0 Then
                    If tipdobandire = "-" Then

                        tipdobandire = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'")(0)(3)

                    Else
                        tipdobandire = tipdobandire & "," & _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'TITLETYPE' and DICTIONARYITEMCODE = '" & registr.TITLE & "'")(0)(3)
                    End If
                End If
            Next
        End If

        Return tipdobandire
    End Function

    ''' <summary>
    ''' Returns the deed number followed by "/ " and the deed date as dd.MM.yyyy, when the date is
    ''' present. Deed number 123 without a date gives "123". It returns "-" when the registration is
    ''' not in the given part or its DEEDID is 0.
    ''' </summary>
    Public Function CitesteNrDataAct(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim nrdataact As String
        nrdataact = "-"

        If _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID).Length = 0 Then
            Return nrdataact
        End If
        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        ' A DEEDID of 0 means no deed is linked. A non-zero id must exist in Deed, since element 0
        ' of the result is read.
        If registr.DEEDID <> 0 Then
            Dim deed As CGXML.DeedRow
            deed = _cg.Deed.Select("DEEDID = " & registr.DEEDID)(0)
            Dim _DataAct As String
            _DataAct = ""

            If Not deed.IsDEEDDATENull Then
                ' The date part carries its own leading "/ ", so a missing date leaves just the
                ' number, with no trailing separator.
                _DataAct = "/ " & Format(deed.DEEDDATE, "dd.MM.yyyy")
            End If

            If nrdataact = "-" Then
                nrdataact = deed.DEEDNUMBER & _DataAct
            Else
                nrdataact = nrdataact & ", " & deed.DEEDNUMBER & _DataAct
            End If

        End If

        Return nrdataact
    End Function
    ''' <summary>
    ''' Joins the ACTUALQUOTA values of the registrations in the given part that are linked to one
    ''' land or building. Two links with quotas 1/2 and 1/4 give "1/2, 1/4". Links whose
    ''' registration is in another part, or whose quota is null or empty, are skipped. If nothing is
    ''' left the result is "-".
    ''' </summary>
    Public Function CitesteCote(ByVal _cg As CGXML, ByVal LandID As Integer, ByVal BuildingID As Integer, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim CotaParte As String
        CotaParte = "-"
        Dim RXEs
        If LandID <> Nothing Then
            RXEs = _cg.RegistrationXEntity.Select("LANDID = " & LandID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        Else
            RXEs = _cg.RegistrationXEntity.Select("BUILDINGID = " & BuildingID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        End If
        If RXEs.Length <> 0 Then
            For Each rxe As CGXML.RegistrationXEntityRow In RXEs
                ' Links whose registration is not in lbpartno are skipped rather than throwing, so
                ' the IN list may mix registrations from several parts.
                If Not _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID).Length = 0 Then
                    Dim registr As CGXML.RegistrationRow
                    registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID)(0)
                    ' The first quota replaces the "-" placeholder and later ones are appended
                    ' after ", ", so the placeholder never appears next to real values.
                    If CotaParte = "-" Then
                        If Not registr.IsACTUALQUOTANull Then
                            If registr.ACTUALQUOTA <> "" Then
                                CotaParte = registr.ACTUALQUOTA
                            End If
                        End If
                    Else
                        If Not registr.IsACTUALQUOTANull Then
                            If registr.ACTUALQUOTA <> "" Then
                                CotaParte = CotaParte + ", " + registr.ACTUALQUOTA
                            End If
                        End If
                    End If
                End If
            Next
        End If
        Return CotaParte
    End Function
    ''' <summary>
    ''' Returns the NOTES of one registration in the given part, or "-" when they are null or empty.
    ''' It throws if no registration matches the part and id.
    ''' </summary>
    Public Function CitesteNotes(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim Notes As String
        Notes = "-"

        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        'Scoatem note
        If Notes = "-" Then
            If Not registr.IsNOTESNull Then If registr.NOTES <> "" Then Notes = registr.NOTES
        Else
            If Not registr.IsNOTESNull Then If registr.NOTES <> "" Then Notes = Notes & "," & registr.NOTES
        End If

        Return Notes
    End Function
    ''' <summary>
    ''' Joins with "," the non-empty NOTES of every registration in lbpartno that is linked to the
    ''' given land or building. LandID 0 selects by BuildingID, and the result is "-" when no note
    ''' is found.
    ''' </summary>
    Public Function CitesteNotes(ByVal _cg As CGXML, ByVal LandID As Integer, ByVal BuildingID As Integer, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim Notes As String
        Notes = "-"

        Dim RXEs
        If LandID <> Nothing Then
            RXEs = _cg.RegistrationXEntity.Select("LANDID = " & LandID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        Else
            RXEs = _cg.RegistrationXEntity.Select("BUILDINGID = " & BuildingID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        End If
        If RXEs.Length <> 0 Then
            For Each rxe As CGXML.RegistrationXEntityRow In RXEs
                If Not _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID).Length = 0 Then
                    Dim registr As CGXML.RegistrationRow
                    registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID)(0)
                    If Notes = "-" Then
                        If Not registr.IsNOTESNull Then If registr.NOTES <> "" Then Notes = registr.NOTES
                    Else
                        If Not registr.IsNOTESNull Then If registr.NOTES <> "" Then Notes = Notes & "," & registr.NOTES
                    End If
                End If
            Next
        End If
        Return Notes
    End Function
    ''' <summary>
    ''' Builds the encumbrance table from registrations in part 3, with 13 columns. Unlike the
    ''' ownership table, nothing spans rows: every person gets a full row that repeats the
    ''' registration's right type, quota, land identifier, deed data, value and comment. A
    ''' registration with no person still gets one row, with "-" in the five person columns.
    ''' </summary>
    Private Sub WriteSarcini(ByVal document As Document, ByVal _cg As CGXML, ByVal _fontCell As Font, ByVal _fontTitle As Font)
        Dim registrations() As DataRow
        registrations = _cg.Registration.Select("LBPARTNO = 3")

        Dim tabletp As New Table(13)
        tabletp.setBorderWidth(0)
        tabletp.setBorderColor(Color.Black)
        tabletp.setWidth(100)
        tabletp.setAutoFillEmptyCells(True)
        tabletp.hasToFitPageTable()
        tabletp.hasToFitPageCells()

        ' The second header row uses 3 + 5 + 3 + 2 = 13 columns: Titular spans 3, five cells span
        ' 2 rows, Act juridic spans 3, and two more span 2 rows. The third row then holds only the
        ' six sub-headings.
        addcell_spanTitle(tabletp, "3. SARCINI / DEZMEMBRAMINTE", Color.Transparent, 0, 10, "center", "left", 0, 13, _fontTitle)

        'nume titularul dreptului
        addcell_spanRTF(tabletp, "Titular", Color.Transparent, 1, 0, "center", "center", 0, 3, _fontCell)

        'cnp
        addcell_spanRTF(tabletp, "Data nasterii/CUI", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)

        'domiciliu/sediu
        addcell_spanRTF(tabletp, "Domiciliu/Sediu", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)

        'Tipul sarcinii
        addcell_spanRTF(tabletp, "Tipul sarcinii sau al dezmembramintelor" & vbNewLine & "dreptului de proprietate", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)

        'Cota parte
        addcell_spanRTF(tabletp, "Cota parte", Color.Transparent, 1, 0, "left", "left", 2, 0, _fontCell)

        'Identificator entitate
        addcell_spanRTF(tabletp, "Identificator entitate asociata", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)


        'act juridic
        addcell_spanRTF(tabletp, "Act juridic", Color.Transparent, 1, 0, "center", "center", 0, 3, _fontCell)

        'Valoare ipoteca
        addcell_spanRTF(tabletp, "Valoare ipoteca", Color.Transparent, 1, 0, "center", "center", 2, 0, _fontCell)

        'Tip moneda
        addcell_spanRTF(tabletp, "Tip moneda", Color.Transparent, 1, 0, "left", "left", 2, 0, _fontCell)

        'Nume_Den
        addcell(tabletp, "Nume/Denumire", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Initiala tatalui
        addcell(tabletp, "Initiala tatalui", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Prenume
        addcell(tabletp, "Prenume", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Tip act
        addcell(tabletp, "Tip act", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Nr_Data act
        addcell(tabletp, "Nr. act/Data", Color.Transparent, 1, 0, "center", "center", _fontCell)

        'Emitent
        addcell(tabletp, "Emitent", Color.Transparent, 1, 0, "center", "center", _fontCell)

        Dim persons As DataRow()

        ' Every registration produces at least one row, so each part-3 entry is visible even
        ' without linked persons.
        For linie = 0 To (registrations.Length - 1)

            persons = _cg.Person.Select("REGISTRATIONID = " & registrations(linie)("REGISTRATIONID"))

            ' The five "-" cells stand in for the name, father's initial, first name, birth date
            ' or company code, and address. The remaining eight cells are filled the same way as
            ' in the per-person branch below.
            If persons.Length = 0 Then
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                addcell(tabletp, "-", Color.Transparent, 1, 0, "center", "center", _fontCell)
                Dim tipsarcina As String

                'Tipul sarcinii
                tipsarcina = CitesteTipDrept(_cg, registrations(linie)("RegistrationID"), 3)
                addcell(tabletp, tipsarcina, Color.Transparent, 1, 0, "left", "left", _fontCell)


                Dim CotaPartePers As String
                ' The quota is taken from links between this registration and the first Land row.
                ' Nothing is passed for the building, which only matters when LANDID is 0.
                CotaPartePers = CitesteCote(_cg, _cg.Land(0).LANDID, Nothing, registrations(linie)("REGISTRATIONID"), 3)
                'nr cota parte
                addcell(tabletp, CotaPartePers, Color.Transparent, 1, 0, "left", "left", _fontCell)


                'Identificator entitate
                addcell(tabletp, _cg.Land(0).CADGENNO, Color.Transparent, 1, 0, "left", "left", _fontCell)

                'tip act
                Dim tipact As String
                tipact = CitesteTipAct(_cg, registrations(linie)("RegistrationID"), 3)

                addcell(tabletp, tipact, Color.Transparent, 1, 0, "left", "left", _fontCell)


                'nr act/data
                Dim nrdataact As String
                nrdataact = CitesteNrDataAct(_cg, registrations(linie)("RegistrationID"), 3)
                addcell(tabletp, nrdataact, Color.Transparent, 1, 0, "left", "left", _fontCell)

                'emitent
                Dim emitent As String
                emitent = CitesteEmitent(_cg, registrations(linie)("RegistrationID"), 3)
                addcell(tabletp, emitent, Color.Transparent, 1, 0, "left", "left", _fontCell)

                'Se adauga Valoare ipoteca
                If RemoveZeroValues(registrations(linie)("Valueamount").ToString) = "" Then
                    addcell(tabletp, RemoveZeroValues(registrations(linie)("Valueamount").ToString) & " " & registrations(linie)("VALUECURRENCY").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                Else
                    addcell(tabletp, RemoveZeroValues(registrations(linie)("Valueamount").ToString) & " " & registrations(linie)("VALUECURRENCY").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                End If

                ' Easements (SERVITUTE) show their Rightcomment in the last column. Every other
                ' right type shows the registration's Notes.
                If registrations(linie)("RIGHTTYPE").ToString = "SERVITUTE" Then
                    addcell(tabletp, registrations(linie)("Rightcomment").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                Else
                    addcell(tabletp, registrations(linie)("Notes").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                End If

            Else

                ' Each person repeats all registration-level values, so a registration with 2
                ' persons shows its quota and deed twice.
                For linie2 = 0 To persons.Length - 1
                    addcell(tabletp, persons(linie2)("LastName").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    addcell(tabletp, persons(linie2)("FatherInitial").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    addcell(tabletp, persons(linie2)("FirstName").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)


                    ' Same birth-date rule as in WriteProprietatea. A code starting 2991231 would
                    ' print as 31.12.1999.
                    If persons(linie2)("IdCode").ToString <> "0000000000000" And persons(linie2)("IdCode").ToString <> "9999999999999" And persons(linie2)("IdCode").ToString.Length = 13 Then
                        Dim _DataNasterii As String = Mid(persons(linie2)("IdCode").ToString, 4, 2)
                        Dim _LunaNasterii As String = Mid(persons(linie2)("IdCode").ToString, 6, 2)
                        Dim _AnulNasterii As String = Mid(persons(linie2)("IdCode").ToString, 2, 2)

                        If persons(linie2)("IdCode").ToString.StartsWith("1") Or persons(linie2)("IdCode").ToString.StartsWith("2") Then
                            addcell(tabletp, _LunaNasterii & "." & _DataNasterii & ".19" & _AnulNasterii, Color.Transparent, 1, 0, "center", "center", _fontCell)
                        Else
                            addcell(tabletp, _LunaNasterii & "." & _DataNasterii & ".20" & _AnulNasterii, Color.Transparent, 1, 0, "center", "center", _fontCell)
                        End If

                    Else
                        addcell(tabletp, persons(linie2)("IdCode").ToString, Color.Transparent, 1, 0, "center", "center", _fontCell)
                    End If

                    Dim adress As CGXML.AddressRow
                    Dim _adresa As String

                    If persons(linie2)("ADDRESSID").ToString <> "" Then
                        If _cg.Address.Select("ADDRESSID = " & persons(linie2)("ADDRESSID").ToString).Length <> 0 Then
                            adress = _cg.Address.Select("ADDRESSID = " & persons(linie2)("ADDRESSID").ToString)(0)
                            _adresa = frmMain.ShowAddress(adress)
                        Else
                            _adresa = ""
                        End If
                    Else
                        _adresa = ""
                    End If

                    addcell(tabletp, _adresa, Color.Transparent, 1, 0, "center", "center", _fontCell)

                    Dim tipsarcina As String

                    'Tipul sarcinii
                    tipsarcina = CitesteTipDrept(_cg, registrations(linie)("RegistrationID"), 3)
                    addcell(tabletp, tipsarcina, Color.Transparent, 1, 0, "left", "left", _fontCell)


                    Dim CotaPartePers As String
                    ' Recomputed per person. The value depends only on the registration and the
                    ' first Land row, so it is the same on every row.
                    CotaPartePers = CitesteCote(_cg, _cg.Land(0).LANDID, Nothing, registrations(linie)("REGISTRATIONID"), 3)
                    'nr cota parte
                    addcell(tabletp, CotaPartePers, Color.Transparent, 1, 0, "left", "left", _fontCell)


                    'Identificator entitate
                    addcell(tabletp, _cg.Land(0).CADGENNO, Color.Transparent, 1, 0, "left", "left", _fontCell)

                    'tip act
                    Dim tipact As String
                    tipact = CitesteTipAct(_cg, registrations(linie)("RegistrationID"), 3)

                    addcell(tabletp, tipact, Color.Transparent, 1, 0, "left", "left", _fontCell)


                    'nr act/data
                    Dim nrdataact As String
                    nrdataact = CitesteNrDataAct(_cg, registrations(linie)("RegistrationID"), 3)
                    addcell(tabletp, nrdataact, Color.Transparent, 1, 0, "left", "left", _fontCell)

                    'emitent
                    Dim emitent As String
                    emitent = CitesteEmitent(_cg, registrations(linie)("RegistrationID"), 3)
                    addcell(tabletp, emitent, Color.Transparent, 1, 0, "left", "left", _fontCell)

                    'Se adauga Valoare ipoteca
                    If RemoveZeroValues(registrations(linie)("Valueamount").ToString) = "" Then
                        addcell(tabletp, RemoveZeroValues(registrations(linie)("Valueamount").ToString) & " " & registrations(linie)("VALUECURRENCY").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                    Else
                        addcell(tabletp, RemoveZeroValues(registrations(linie)("Valueamount").ToString) & " " & registrations(linie)("VALUECURRENCY").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                    End If


                    'Se adauga rezistatinfo
                    If registrations(linie)("RIGHTTYPE").ToString = "SERVITUTE" Then
                        addcell(tabletp, registrations(linie)("Rightcomment").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                    Else
                        addcell(tabletp, registrations(linie)("Notes").ToString, Color.Transparent, 1, 0, "left", "left", _fontCell)
                    End If

                Next
            End If
        Next

        document.add(tabletp)
    End Sub
    ''' <summary>
    ''' Returns the AUTHORITY of the deed linked to the registration in the given part. It returns
    ''' "-" when the registration is not in that part or has DEEDID 0, and the deed row must exist
    ''' once DEEDID is non-zero.
    ''' </summary>
    Public Function CitesteEmitent(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim Emitent As String
        Emitent = "-"
        If _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID).Length = 0 Then
            Return Emitent
        End If
        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        If registr.DEEDID <> 0 Then
            Dim deed As CGXML.DeedRow
            deed = _cg.Deed.Select("DEEDID = " & registr.DEEDID)(0)
            If Emitent = "-" Then
                Emitent = deed.AUTHORITY
            Else
                Emitent = Emitent & ", " & deed.AUTHORITY
            End If
        End If
        Return Emitent
    End Function
    ''' <summary>
    ''' Returns RIGHTTYPE as stored, with no dictionary lookup, or "-" when it is null. Because
    ''' element 0 is read directly, the registration must exist in the given part.
    ''' </summary>
    Public Function CitesteTipDrept(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim TitluDrept As String
        TitluDrept = "-"
        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        If Not registr.IsRIGHTTYPENull Then
            If TitluDrept = "-" Then
                TitluDrept = registr.RIGHTTYPE
            Else
                TitluDrept = TitluDrept & "," & registr.RIGHTTYPE
            End If
        End If
        Return TitluDrept
    End Function
    ''' <summary>
    ''' Returns the deed type's text from the DOCT dictionary, fourth column (index 3), for the deed
    ''' linked to the registration in the given part. It returns "-" when the registration is not in
    ''' that part, has no deed, or its DEEDTYPE has no dictionary entry.
    ''' </summary>
    Public Function CitesteTipAct(ByVal _cg As CGXML, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim TipAct As String
        TipAct = "-"
        If _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID).Length = 0 Then
            Return TipAct
        End If
        Dim registr As CGXML.RegistrationRow
        registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & RegistrationID)(0)
        If registr.DEEDID <> 0 Then
            Dim deed As CGXML.DeedRow
            deed = _cg.Deed.Select("DEEDID = " & registr.DEEDID)(0)
            ' DEEDTYPE is matched as a quoted string against DICTIONARYITEMCODE, within the DOCT
            ' dictionary only.
            If _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'").Length <> 0 Then
                If TipAct = "-" Then
                    TipAct = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'")(0)(3)
                Else
                    TipAct = TipAct & "," & _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'")(0)(3)
                End If
            End If
        End If
        Return TipAct
    End Function
    ''' <summary>
    ''' Multi-registration form of CitesteTipAct for one land or building. LandID 0 selects by
    ''' BuildingID, and RegistrationID may be a comma-separated list for the IN clause.
    ''' Registrations outside lbpartno or without a deed are skipped, and the found types are joined
    ''' with ",".
    ''' </summary>
    Public Function CitesteTipAct(ByVal _cg As CGXML, ByVal LandID As Integer, ByVal BuildingID As Integer, ByVal RegistrationID As String, ByVal lbpartno As Integer) As String
        Dim TipAct As String
        TipAct = "-"
        Dim RXEs
        If LandID <> Nothing Then
            RXEs = _cg.RegistrationXEntity.Select("LANDID = " & LandID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        Else
            RXEs = _cg.RegistrationXEntity.Select("BUILDINGID = " & BuildingID & " AND REGISTRATIONID IN (" & RegistrationID & ")")
        End If
        If RXEs.Length <> 0 Then
            For Each rxe As CGXML.RegistrationXEntityRow In RXEs
                If Not _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID).Length = 0 Then
                    Dim registr As CGXML.RegistrationRow
                    registr = _cg.Registration.Select("LBPARTNO = " & lbpartno & " AND REGISTRATIONID = " & rxe.REGISTRATIONID)(0)
                    If registr.DEEDID <> 0 Then
                        Dim deed As CGXML.DeedRow
                        deed = _cg.Deed.Select("DEEDID = " & registr.DEEDID)(0)
                        If _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'").Length <> 0 Then
                            If TipAct = "-" Then
                                TipAct = _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'")(0)(3)
                            Else
                                TipAct = TipAct & "," & _nomenclator.Tables("Dictionary").Select("DICTIONARYCODE = 'DOCT' and DICTIONARYITEMCODE = '" & deed.DEEDTYPE & "'")(0)(3)
                            End If
                        End If
                    End If
                End If
            Next
        End If
        Return TipAct
    End Function

    ''' <summary>
    ''' Pre-fills the year with the current year, so the year check in btnStart_Click passes unless
    ''' the user clears the field.
    ''' </summary>
    Private Sub frmRegistruCadastral_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtAnul.Text = DateTime.Now.Year
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Dim mydocument As Document
        Dim fs As New FileOutputStream("D:\TableTest.pdf")

        mydocument = New Document(PageSize.A4.rotate)

        Dim writer = PdfWriter.getInstance(mydocument, fs)

        mydocument.open()
        Dim i As Integer
        Dim mytable As Table
        mytable = New Table(4)
        For i = -100 To 99
            Dim mytextline As Paragraph
            mytextline = New Paragraph("Dorvarex")
            If rbRTF.Checked = True Then
                mytextline.setLeading(1)
            Else
                mytextline.setLeading(10)
            End If
            Dim mycell As Cell
            mycell = New Cell()

            mytextline.setAlignment(1)

            mycell.addElement(mytextline)
            mycell.setHorizontalAlignment(5)
            mycell.setVerticalAlignment(1)
            mycell.useDescender = True

            mytable.addCell(mycell)
        Next
        mydocument.add(mytable)

        mydocument.close()
        MsgBox("Gata")
    End Sub
End Class
