''' <summary>
''' The annex reports written through iText (iTextSharp.LGPLv2.Core) as PDF and RTF.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Every path of the exports ends in a message box: a timer answers Yes, or the answer given,
    ''' to the boxes the action shows and keeps their titles.
    ''' </summary>
    Friend Shared Function ClosingMessageBoxes(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.Yes) As List(Of String)
        Dim titles As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                       titles.Add(f.Text)
                                       ' Yes answers a question box and closes any other one.
                                       f.DialogResult = answer
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return titles
    End Function

    Private Shared Function PdfText(ByVal fisier As String) As String
        Using pdf = UglyToad.PdfPig.PdfDocument.Open(fisier)
            Return String.Join(" ", pdf.GetPages().Select(Function(p) String.Join(" ", p.GetWords().Select(Function(w) w.Text))))
        End Using
    End Function

    <Fact>
    Public Sub FisaDeDateWritesPdfAndRtf()
        modMain.GetSettings()
        modMain.ReadNomenclator()
        modMain._cgfile = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Try
            For Each rtf As Boolean In {False, True}
                Using frm As New frmFisaInterviu
                    frm.Controls.Find("txtSource", True)(0).Text = folder
                    CType(frm.Controls.Find("rbRTF", True)(0), RadioButton).Checked = rtf
                    frm.Show()
                    Assert.Equal({"Export fise interviu"}, ClosingMessageBoxes(AddressOf CType(frm.Controls.Find("btnStart", True)(0), Button).PerformClick))
                End Using
            Next
            For Each text As String In {PdfText(Path.Combine(folder, "1001.pdf")), File.ReadAllText(Path.Combine(folder, "1001.rtf"))}
                Assert.Contains("Popescu V Ion", text)
                Assert.Contains("1800101125788", text)
                ' The land's address is intravilan, so its postal number and street come first.
                Assert.Contains("nr. 12/Parcela: 3", text)
                Assert.Contains("345/10.05.2001", text)
                Assert.Contains("Municipiul Cluj-Napoca", text)
            Next
            ' The PDF wraps this narrow cell inside a word.
            Assert.Contains("strada Memorandumului/Tarla: 7", File.ReadAllText(Path.Combine(folder, "1001.rtf")))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' A folder with Imobil1 as 1001.CGXML and a second land, 1002.CGXML, whose first owner is a
    ''' legal person with its name in FIRSTNAME, and whose legal area, 480, is below its measured 500.
    ''' </summary>
    Private Shared Function FolderWithTwoFiles() As String
        modMain.GetSettings()
        modMain.ReadNomenclator()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(CgxmlFileTests.TestFile("Imobil1.CGXML"), Path.Combine(folder, "1001.CGXML"))
        Dim cg As CGXML = CgxmlFileTests.ReadFile("Imobil1.CGXML")
        cg.Land(0).CADGENNO = "1002"
        cg.Land(0).PARCELLEGALAREA = 480
        cg.Building(0).CADGENNO = "1002-C1"
        For Each u As CGXML.IURow In cg.IU
            u.CADGENNO = u.CADGENNO.Replace("1001", "1002")
        Next
        With cg.Person(0)
            .ISPHYSICAL = False
            .FIRSTNAME = "SC Agromec SRL"
            .LASTNAME = ""
            .IDCODE = "12345678"
        End With
        cg.WriteXml(Path.Combine(folder, "1002.CGXML"))
        Return folder
    End Function

    ''' <summary>Fills the folder form, then starts it once for PDF and once for RTF.</summary>
    Private Shared Sub ExportBoth(Of T As {Form, New})(ByVal folder As String, ByVal title As String)
        For Each rtf As Boolean In {False, True}
            Using frm As New T
                For Each camp As String In {"txtSource", "txtUAT", "txtSectorul"}
                    frm.Controls.Find(camp, True)(0).Text = If(camp = "txtSource", folder, "12")
                Next
                CType(frm.Controls.Find("rbRTF", True)(0), RadioButton).Checked = rtf
                frm.Show()
                Assert.Equal({title}, ClosingMessageBoxes(AddressOf CType(frm.Controls.Find("btnStart", True)(0), Button).PerformClick))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub OpisAlfabeticWritesPdfAndRtf()
        Dim folder As String = FolderWithTwoFiles()
        Try
            ExportBoth(Of frmIndexAlfabetic)(folder, "Export index alfabetic")
            For Each text As String In {PdfText(Path.Combine(folder, "OPIS.pdf")), File.ReadAllText(Path.Combine(folder, "OPIS.rtf"))}
                Assert.Contains("POPESCU ION", text)
                Assert.Contains("IONESCU MARIA", text)
                Assert.Contains("SC AGROMEC SRL", text)
                Assert.Contains("12345678", text)
                Assert.Contains("15.03.1985", text)
                Assert.Contains("1002", text)
                Assert.Contains("Memorandumului", text)
                ' Of 1002's measured 500, the legal 480 is owned and 20 held in possession.
                Assert.Contains("480", text)
            Next
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RegistruCadastralWritesPdfAndRtf()
        Dim folder As String = FolderWithTwoFiles()
        Try
            ExportBoth(Of frmRegistruCadastral)(folder, "Export registru cadastral")
            For Each text As String In {PdfText(Path.Combine(folder, "RegistruCadastral.pdf")), File.ReadAllText(Path.Combine(folder, "RegistruCadastral.rtf"))}
                Assert.Contains("Popescu", text)
                ' The narrow first-name column wraps the company's name in the PDF.
                Assert.Contains("Agromec", text)
                Assert.Contains("12345678", text)
                Assert.Contains("1001", text)
                Assert.Contains("1002", text)
                Assert.Contains("Memorandumului", text)
                Assert.Contains("BNP Popescu", text)
            Next
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CorectiePJMovesTheLegalPersonsName()
        Dim folder As String = FolderWithTwoFiles()
        Try
            Using frm As New frmCorectiePJ
                frm.Controls.Find("txtSource", True)(0).Text = folder
                frm.Show()
                Assert.Equal(2, ClosingMessageBoxes(AddressOf CType(frm.Controls.Find("btnStart", True)(0), Button).PerformClick).Count)
            End Using
            Dim pj As CGXML.PersonRow = CgxmlFileTests.ReadFile(Path.Combine(folder, "1002.CGXML")).Person(0)
            Assert.Equal({"SC Agromec SRL", ""}, {pj.LASTNAME, pj.FIRSTNAME})
            Dim pf As CGXML.PersonRow = CgxmlFileTests.ReadFile(Path.Combine(folder, "1001.CGXML")).Person(0)
            Assert.Equal({"Popescu", "Ion"}, {pf.LASTNAME, pf.FIRSTNAME})
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
